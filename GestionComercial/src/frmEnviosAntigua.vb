''' <summary>
''' Shows shipments from the Envios table in the Tabla list, filtered by optional criteria, and lets
''' the user create, open, delete or change the state of the selected shipments. Each filter
''' checkbox only shows or hides its inputs. Filtrar reads the checked criteria into the Filtro
''' field and calls RedibujaTabla, which runs the joined query, fills and colours the rows and
''' writes the totals. Activating the form starts Timer1, whose tick refreshes the list and
''' reselects the row matching NAlbaran. The detail dialogs and the state buttons call Filtrar
''' afterwards, so the list reflects their changes.
''' </summary>
Public Class frmEnviosAntigua
    Inherits System.Windows.Forms.Form
    Dim Ordenacion1 As Integer
    Dim Ordenacion2 As Integer
    Dim Columna1 As Integer
    Dim Columna2 As Integer
    ''' <summary>
    ''' SQL fragment built by Filtrar and appended after "WHERE 1=1" in RedibujaTabla. It always
    ''' begins with the Oficial condition, so it is never empty once Filtrar has run.
    ''' </summary>
    Dim Filtro As String
    ''' <summary>
    ''' Set to False on load; the Ctrl+Alt+N toggle refreshes the list only while it is False.
    ''' </summary>
    Dim Archivado As Boolean
    ''' <summary>
    ''' Timer1_Tick selects every row whose first column (NEnvio) equals this value after each
    ''' refresh.
    ''' </summary>
    Dim NAlbaran As String
    ''' <summary>
    ''' Single sorter shared by column clicks and RedibujaTabla; it keeps its sort state while it is
    ''' detached during a redraw.
    ''' </summary>
    Dim OrdenarFilas As New ListViewColumnSorter
    ''' <summary>
    ''' False lists official shipments (Oficial true or null); True lists those with Oficial false.
    ''' Ctrl+Alt+N toggles it.
    ''' </summary>
    Dim Nota As Boolean

    ''' <summary>
    ''' Does not filter here but starts Timer1, so the reload runs on a later tick once activation
    ''' has been processed. Eliminar calls this handler to get the same deferred reload.
    ''' </summary>
    Private Sub frmEnviosAntigua_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Application.DoEvents()

        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    Private Sub frmEnviosAntigua_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Both branches test Nota, so each Ctrl+Alt+N press flips it exactly once. The quote added
        ' to the title is the only visible mark of the non-official mode.
        If e.Control = True And e.Alt = True And e.KeyCode = Keys.N And Nota = False Then
            Nota = True
            Me.Text = "Envios '"
            If Archivado = False Then
                Filtrar()
            End If
        ElseIf e.Control = True And e.Alt = True And e.KeyCode = Keys.N And Nota = True Then
            Nota = False
            Me.Text = "Envios"
            If Archivado = False Then
                Filtrar()
            End If
        End If

        Dim Boton As ToolStripButton = Nothing

        ' Shortcuts apply only without Shift. Each one runs only when its toolbar button is
        ' enabled and visible, so a disabled button also disables its key; F5 deletes.
        If e.Shift = False Then

            Select Case e.KeyCode
                Case Keys.F2
                    Boton = Me.btnNuevo
                    If Boton IsNot Nothing Then
                        If Boton.Enabled = True And Boton.Visible = True Then
                            Nuevo()
                        End If
                    End If
                Case Keys.F3
                    Boton = Me.btnVer
                    If Boton IsNot Nothing Then
                        If Boton.Enabled = True And Boton.Visible = True Then
                            Ver()
                        End If
                    End If
                Case Keys.Escape
                    Boton = Me.btnCerrar
                    If Boton IsNot Nothing Then
                        If Boton.Enabled = True And Boton.Visible = True Then
                            Me.Close()
                        End If
                    End If

                Case Keys.F5
                    Boton = Me.btnEliminar
                    If Boton IsNot Nothing Then
                        If Boton.Enabled = True And Boton.Visible = True Then
                            Eliminar(sender, e)
                        End If
                    End If

                Case Keys.Enter
                    SendEnter(Me)
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Index 0 of cbEstado means "any state", because Filtrar adds a state condition only for
    ''' indexes above 0. The list stays empty until the first Timer1 tick.
    ''' </summary>
    Private Sub frmEnviosAntigua_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        txtCliente.Focus()
        Archivado = False

        Tabla.ListViewItemSorter = OrdenarFilas
        Me.MdiParent.Focus()
        cbEstado.SelectedIndex = 0

    End Sub

    Private Sub frmEnviosAntigua_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Runs on every resize, so the control box stays hidden even after the window state
        ' changes.
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub
    ''' <summary>
    ''' Opens the detail dialog modally in new-shipment mode, owned by the MDI parent. Filtrar
    ''' afterwards makes the new shipment appear if it passes the current filters.
    ''' </summary>
    Private Sub Nuevo()
        Dim FormActual As New dlgDetalleEnvioAntigua

        FormActual.Owner = Me.ParentForm
        FormActual.nuevoEnvio = True
        FormActual.ShowDialog()

        Me.Filtrar()

    End Sub


    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        Ver()
    End Sub
    ''' <summary>
    ''' Uses only the first selected item's text, the NEnvio column, even when several rows are
    ''' selected. Nothing happens with no selection.
    ''' </summary>
    Private Sub Ver()

        Dim FormActual As New dlgDetalleEnvioAntigua

        If Me.Tabla.SelectedItems.Count = 0 Then
        Else
            FormActual.NEnvio = Me.Tabla.SelectedItems(0).Text
            FormActual.Owner = Me.ParentForm
            FormActual.ShowDialog()
            Me.Filtrar()
        End If
    End Sub

    ''' <summary>
    ''' Issues one DELETE per selected row, keyed on the NEnvio text with single quotes doubled. It
    ''' then reuses the Activated handler so the list reloads through Timer1.
    ''' </summary>
    Private Sub Eliminar(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Ds As New DataSet
        Dim DsTp As New DataSet

        If Me.Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea eliminar los envios seleccionados?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                For i As Integer = 0 To Me.Tabla.SelectedItems.Count - 1
                    EjecutaSQL("DELETE FROM Envios WHERE NEnvio='" & Replace(Me.Tabla.SelectedItems(i).Text, "'", "''") & "'", True, Nothing, Nothing)
                Next
                Me.frmEnviosAntigua_Activated(sender, e)
            End If
        End If

    End Sub
    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked = True Then
            txtCliente.Visible = True
            btnBuscarCliente.Visible = True
            txtCliente.Focus()
        Else
            txtCliente.Visible = False
            btnBuscarCliente.Visible = False
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar(sender, e)
    End Sub

    ''' <summary>
    ''' Builds one clause per checked criterion, each starting with AND, and an empty string for
    ''' unchecked ones. Example: Nota False and only chCodigo checked with "12" gives " And
    ''' isNUll(Oficial,'True')='True'  AND Envios.NEnvio LIKE '%12%' ".
    ''' </summary>
    Private Sub Filtrar()
        Dim FiltroCliente As String
        Dim FiltroFechas As String
        Dim FiltroCodigo As String
        Dim FiltroPendientes As String
        Dim FiltroNExpedicion As String
        Dim FiltroTransportista As String
        Dim FiltroFechaP As String
        Dim filtroEstado As String

        If chCliente.Checked = True Then
            ' The CP850_CI_AI collation makes this substring match ignore case and accents. Quotes
            ' in the typed name are doubled so they stay inside the literal.
            FiltroCliente = " AND Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCliente.Text, "'", "''") & "%'"
        Else
            FiltroCliente = ""
        End If

        If chFechaInicio.Checked = True Then
            ' Both dates are sent as dd/MM/yyyy text, and BETWEEN includes both ends, so the
            ' result depends on how the server parses that text.
            FiltroFechas = " AND FechaEnvio BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy") & "' "
        Else
            FiltroFechas = ""
        End If

        If Nota = True Then
            ' isNull turns a missing Oficial into 'True', so rows with no value count as official
            ' and are hidden while Nota is True.
            FiltroPendientes = " And isNUll(Oficial,'True')='False' "
        Else
            FiltroPendientes = " And isNUll(Oficial,'True')='True' "
        End If

        If chCodigo.Checked = True Then
            FiltroCodigo = " AND Envios.NEnvio LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%' "
        Else
            FiltroCodigo = ""
        End If

        If chNExpedicion.Checked = True Then
            FiltroNExpedicion = " AND Envios.NumExpedicion LIKE '%" & Replace(txtNExpedicion.Text, "'", "''") & "%' "
        Else
            FiltroNExpedicion = ""
        End If

        If chTransportista.Checked = True Then
            FiltroTransportista = " AND Transportistas.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtTransportista.Text, "'", "''") & "%'"
        Else
            FiltroTransportista = ""
        End If

        If chFechaP.Checked = True Then
            FiltroFechaP = " AND FechaPrevistaLlegada BETWEEN '" & Format(dtDesdeP.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHastaP.Value, "dd/MM/yyyy") & "' "
        Else
            FiltroFechaP = ""
        End If

        ' Matches the combo text exactly against Envios.Estado; index 0 leaves every state in.
        If cbEstado.SelectedIndex > 0 Then
            filtroEstado = " And Envios.Estado='" & cbEstado.Text & "'"
        Else
            filtroEstado = ""
        End If


        ' FiltroPendientes always comes first, so Filtro always holds at least the Oficial
        ' condition.
        Filtro = FiltroPendientes & FiltroFechas & FiltroCliente & FiltroCodigo & FiltroNExpedicion & FiltroTransportista & FiltroFechaP & filtroEstado
        RedibujaTabla()

    End Sub

    ''' <summary>
    ''' The sorter is detached while rows are added so that Items(Fila) is the row just inserted.
    ''' With a sorter attached the list could reorder on each add and colour the wrong row.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim Ds As New DataSet
        Dim Dsb As New DataSet
        Dim metros As Double

        Tabla.ListViewItemSorter = Nothing

        ' The inner joins drop shipments whose province or town has no match. The left joins keep
        ' shipments without a carrier or client, leaving those names null.
        ConsultaSQL("SELECT  *, Poblaciones.Nombre As Poblacion, Provincias.Nombre As Provincia,  Transportistas.Nombre AS Transportista, Clientes.Nombre AS Cliente  FROM Envios INNER JOIN  Provincias ON Envios.NProvincia = Provincias.Codigo AND Envios.NPais = Provincias.NPais INNER JOIN  Poblaciones ON Envios.NPoblacion = Poblaciones.Codigo AND Envios.NPais = Poblaciones.NPais AND  Envios.NProvincia = Poblaciones.NProvincia LEFT OUTER JOIN  Transportistas ON Envios.NTransportista = Transportistas.NTransportista LEFT OUTER JOIN  Clientes ON Envios.NCliente = Clientes.NCliente WHERE 1=1 " & Filtro & " ORDER BY NEnvio", Ds)

        Tabla.Items.Clear()
        Dim Fila As Integer = 0
        Dim tg As Double = 0
        Dim TotBultos As Double = 0
        Dim totPrecio As Double = 0


        For Each Reg As DataRow In Ds.Tables(0).Rows


            ' Runs one extra query per shipment to sum the cubic metres of its bultos.
            ConsultaSQL("Select Sum(metrosCUb) AS metros from DetalleBultos Where NEnvio='" & Replace(ExtraeCampo(Reg.Item("NEnvio"), "", "dd/MM/yy"), "'", "''") & "'", Dsb)
            ' metros is declared outside the loop and is overwritten only when a row comes back.
            ' An aggregate without GROUP BY returns a row even when no bulto matches, with a null
            ' sum passed to ExtraeCampo with 0 as fallback.
            If Dsb.Tables(0).Rows.Count > 0 Then
                metros = ExtraeCampo(Dsb.Tables(0).Rows(0).Item("metros"), 0, "dd/MM/yy")
            End If


            ' The column order must match the ListView headers. The first column holds NEnvio,
            ' which Ver, Eliminar, the state buttons, Timer1_Tick and printing all read back as
            ' the key.
            Me.Tabla.Items.Add(ExtraeCampo(Reg.Item("NEnvio"), "", "dd/MM/yy"))
            Me.Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg.Item("Cliente"), "", "dd/MM/yy"))
            Me.Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg.Item("NumExpedicion"), "", "dd/MM/yy"))
            Me.Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg.Item("Transportista"), "", "dd/MM/yy"))
            Me.Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg.Item("FechaEnvio"), "", "dd/MM/yy"))
            Me.Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg.Item("FechaPrevistaLlegada"), "", "dd/MM/yy"))
            Me.Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg.Item("Direccion"), "", "dd/MM/yy"))
            Me.Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg.Item("Poblacion"), "", "dd/MM/yy"))
            Me.Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg.Item("Provincia"), "", "dd/MM/yy"))
            Me.Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg.Item("NumBultos"), 0, "dd/MM/yy"))
            Me.Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg.Item("Observaciones"), "", "dd/MM/yy"))

            Me.Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(metros, "0.00"))
            Me.Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(Reg.Item("PrecioCoste"), 0, "dd/MM/yy"), "0.00"))
            Me.Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg.Item("NombreDestinatario"), "", "dd/MM/yy"))


            ' Colours the row by state: PENDIENTE red, ENVIADO yellow, FINALIZADO green. Any other
            ' state keeps the default colour.
            If ExtraeCampo(Reg.Item("Estado"), "", "dd/MM/yy") = "PENDIENTE" Then
                Tabla.Items(Fila).BackColor = Color.FromArgb(247, 137, 134)
            ElseIf ExtraeCampo(Reg.Item("Estado"), "", "dd/MM/yy") = "ENVIADO" Then
                Tabla.Items(Fila).BackColor = Color.FromArgb(252, 250, 148)
            ElseIf ExtraeCampo(Reg.Item("Estado"), "", "dd/MM/yy") = "FINALIZADO" Then
                Tabla.Items(Fila).BackColor = Color.FromArgb(176, 255, 184)
            End If

            Fila = Fila + 1

            ' Bultos and cost are summed from the database values, not from the formatted cells.
            TotBultos = TotBultos + ExtraeCampo(Reg.Item("NumBultos"), 0, "dd/MM/yy")
            totPrecio = totPrecio + ExtraeCampo(Reg.Item("PrecioCoste"), 0, "dd/MM/yy")
        Next

        ' The row count uses the same two-decimal format as the other totals, so 3 shipments show
        ' as "3.00".
        Me.lbTotExpediciones.Text = Format(Ds.Tables(0).Rows.Count, "0.00")
        Me.lbTotBultos.Text = Format(TotBultos, "0.00")
        Me.lbTotPrecio.Text = Format(totPrecio, "0.00")

        Tabla.ListViewItemSorter = OrdenarFilas

        ' Items.Clear removed the selection, so these stay off until Tabla_SelectedIndexChanged
        ' turns them back on.
        btnVer.Enabled = False
        btnEliminar.Enabled = False

    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged

    End Sub

    ''' <summary>
    ''' Copies the chosen client's name, not its code, into txtCliente, because the filter matches
    ''' Clientes.Nombre. An empty Codigo is treated as no choice and leaves the text as it was.
    ''' </summary>
    Private Sub btnBuscarCliente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click

        Dim FormActual As New dlgBuscador

        FormActual.Owner = Me
        FormActual.TipoBuscador = dlgBuscador.Buscadores.Clientes
        FormActual.Cargar = True
        FormActual.mostrarNif = True

        FormActual.ShowDialog()

        If FormActual.Codigo <> "" Then
            txtCliente.Text = FormActual.Nombre
        End If

    End Sub

    ''' <summary>
    ''' Only shows or hides the date pickers and labels. Filtrar reads Checked, so the hidden dates
    ''' are simply ignored.
    ''' </summary>
    Private Sub chFechaInicio_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
        If chFechaInicio.Checked = True Then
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
    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged

    End Sub

    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged

    End Sub

    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked = True Then
            txtCodigo.Visible = True
            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged

    End Sub

    Private Sub chFacturacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub

    ''' <summary>
    ''' Stops the timer first so each activation causes a single reload. It then marks every row
    ''' matching NAlbaran and scrolls to it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim i As Integer
        Timer1.Stop()
        Timer1.Enabled = False

        Filtrar()

        For i = 0 To Me.Tabla.Items.Count - 1
            If Me.Tabla.Items(i).Text = NAlbaran Then
                Me.Tabla.Items(i).Selected = True
                Me.Tabla.EnsureVisible(i)
            End If
        Next
    End Sub

    Private Sub Tabla_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles Tabla.ColumnClick
        ' Sorting goes through OrdenarListView with the shared sorter, so the chosen order
        ' survives the sorter being detached and reattached in RedibujaTabla.
        OrdenarListView(e.Column, Tabla, OrdenarFilas)
    End Sub

    Private Sub Tabla_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.DoubleClick
        Ver()
    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        If e.KeyCode = Keys.Enter Then
            Ver()
        End If
    End Sub

    ''' <summary>
    ''' Enables both buttons on any selection change, including one that leaves nothing selected.
    ''' Ver and Eliminar therefore check the selection count themselves.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

        btnVer.Enabled = True
        btnEliminar.Enabled = True


    End Sub

    Private Sub chTransportista_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chTransportista.CheckedChanged
        If chTransportista.Checked = True Then
            txtTransportista.Visible = True
            btnBuscaTransportista.Visible = True
            txtTransportista.Focus()
        Else
            txtTransportista.Visible = False
            btnBuscaTransportista.Visible = False
        End If

    End Sub

    Private Sub chNExpedicion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chNExpedicion.CheckedChanged
        If chNExpedicion.Checked = True Then
            txtNExpedicion.Visible = True
            txtNExpedicion.Focus()
        Else
            txtNExpedicion.Visible = False
        End If
    End Sub

    Private Sub txtNExpedicion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNExpedicion.TextChanged

    End Sub

    Private Sub chFechaP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chFechaP.CheckedChanged
        If chFechaP.Checked = True Then
            dtDesdeP.Visible = True
            dtHastaP.Visible = True
            Label1.Visible = True
            Label3.Visible = True
            dtDesdeP.Focus()
        Else
            dtDesdeP.Visible = False
            dtHastaP.Visible = False
            Label1.Visible = False
            Label3.Visible = False
        End If
    End Sub

    Private Sub cbEstado_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEstado.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Sets Estado to FINALIZADO for each selected NEnvio, one UPDATE per row. Filtrar runs even
    ''' when the user cancels or nothing is selected, so the list reloads either way.
    ''' </summary>
    Private Sub btnFinalizada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinalizada.Click
        If Me.Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea marcar los envios seleccionados como finalizados?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                For i As Integer = 0 To Me.Tabla.SelectedItems.Count - 1
                    EjecutaSQL("Update  Envios set Estado='FINALIZADO' WHERE NEnvio='" & Replace(Me.Tabla.SelectedItems(i).Text, "'", "''") & "'", True, Nothing, Nothing)
                Next
            End If
        End If
        Filtrar()
    End Sub

    ''' <summary>
    ''' Collects a text summary of the active filters, one line per checked criterion. It then walks
    ''' the listed rows, reading each shipment's bultos, before opening the shipment print dialog
    ''' modally.
    ''' </summary>
    Private Sub btnImprimirListado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirListado.Click
        Dim Imp As DataSetImp = New DataSetImp
        Dim stCondiciones As String
        Dim f As dlgImprimir
        stCondiciones = ""
        If cbEstado.SelectedIndex > 0 Then
            stCondiciones = stCondiciones & "Estado : " & cbEstado.Text & vbNewLine
        End If
        If chCliente.Checked = True Then
            stCondiciones = stCondiciones & "Cliente : " & txtCliente.Text & vbNewLine
        End If

        If chCodigo.Checked = True Then
            stCondiciones = stCondiciones & "Codigo de Envio : " & txtCodigo.Text & vbNewLine
        End If

        If chNExpedicion.Checked = True Then
            stCondiciones = stCondiciones & "Nº Expedición : " & txtNExpedicion.Text & vbNewLine
        End If
        If chTransportista.Checked = True Then
            stCondiciones = stCondiciones & "Transportista : " & txtTransportista.Text & vbNewLine
        End If
        If chFechaInicio.Checked = True Then
            stCondiciones = stCondiciones & "Fecha de envio desde " & dtDesde.Text & " hasta " & dtHasta.Text & vbNewLine
        End If

        If chFechaP.Checked = True Then
            stCondiciones = stCondiciones & "Fecha de llegada desde " & dtDesdeP.Text & " hasta " & dtHastaP.Text & vbNewLine
        End If


        Dim TotEnvios As Long = 0

        For Each reg As ListViewItem In Tabla.Items
            Dim DSD As New DataSet
            Dim stDescripción As String = ""
            ModuloComun.ConsultaSQL("Select NBulto,Descripcion from DetalleBultos Where NEnvio='" & Replace(reg.SubItems.Item(0).Text, "'", "''") & "'", DSD)
            For Each Registro As DataRow In DSD.Tables(0).Rows
                ' Appends " NBulto-Descripcion" only for bultos with a description, so bultos 1
                ' "Caja" and 2 "" give " 1-Caja". IIf evaluates both branches every time.
                stDescripción = stDescripción & IIf(ModuloComun.ExtraeCampo(Registro.Item("Descripcion"), "", "dd/MM/yy") <> "", " " & ModuloComun.ExtraeCampo(Registro.Item("NBulto"), "", "dd/MM/yy") & "-" & ModuloComun.ExtraeCampo(Registro.Item("Descripcion"), "", "dd/MM/yy"), "")
            Next
            TotEnvios = TotEnvios + 1
        Next
        f = New dlgImprimir
        f.Owner = Me
        Dim fr As New dlgImpresionEnvio


        fr.Owner = Me
        fr.ShowDialog()

    End Sub


    ''' <summary>
    ''' Same flow as the client search: the carrier's name goes into txtTransportista only when the
    ''' dialog returns a non-empty Codigo.
    ''' </summary>
    Private Sub btnBuscaTransportista_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscaTransportista.Click
        Dim FormActual As New dlgBuscador

        FormActual.Owner = Me
        FormActual.TipoBuscador = dlgBuscador.Buscadores.Transportistas

        FormActual.ShowDialog()

        If FormActual.Codigo <> "" Then
            txtTransportista.Text = FormActual.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Same as the finalised button but writes ENVIADO, which turns the rows yellow on the reload
    ''' that always follows.
    ''' </summary>
    Private Sub btnEnviado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviado.Click
        If Me.Tabla.SelectedItems.Count > 0 Then
            If MsgBox("¿Desea marcar los envios seleccionados como enviados?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                For i As Integer = 0 To Me.Tabla.SelectedItems.Count - 1
                    EjecutaSQL("Update  Envios set Estado='ENVIADO' WHERE NEnvio='" & Replace(Me.Tabla.SelectedItems(i).Text, "'", "''") & "'", True, Nothing, Nothing)
                Next
            End If
        End If
        Filtrar()
    End Sub
End Class
