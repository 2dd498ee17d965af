' Sets up a document-editing form and wires its keyboard shortcuts and serial-port reader. Load
' fills the series, VAT and retention combos from the database, shows or hides grid code columns
' from ConfigurationGeneral flags, and then opens a blank document, one built from NOrden, or an
' existing one from NAlbaran. The serial reader on Principal is opened on Load via the timer,
' reopened on each activation if closed, and shut down on closing. KeyDown maps function keys to
' the toolbar actions, acting only when the matching button is enabled and visible.
Partial Public Class dlgDetalleAlbaranSalidaP
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reopens the shared reader whenever the form regains focus and the port has been closed, for
    ''' example by another form.
    ''' </summary>
    Private Sub dlgDetalleAlbaranSalidaP_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not Principal.PuertoSerie.IsOpen Then
            Principal.IniciarLectorPuertoSerie()
        End If
    End Sub

    ''' <summary>
    ''' Stops the timer started at the end of Load before closing the reader, and only touches the
    ''' port if it is open.
    ''' </summary>
    Private Sub dlgDetalleAlbaranSalidaP_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TimerLectorPuertoSerie.Stop()
        TimerLectorPuertoSerie.Enabled = False
        If Principal.PuertoSerie.IsOpen Then
            Principal.CerrarLectorPuertoSerie()
            Principal.PuertoSerie.Close()
        End If
    End Sub

    Private Sub dlgDetalleAlbaranSalidaP_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim Boton As ToolStripButton = Nothing
        Select Case e.KeyCode
            Case Keys.F2
                Boton = btnNuevo
                If Not Boton Is Nothing Then
                    If Boton.Enabled And Boton.Visible Then
                        ' F2 does nothing when GetAvailableName returns False for this name, so
                        ' Nuevo is never reached.
                        If Not Principal.GetAvailableName("Nuevo Pedido") Then Exit Sub
                        Nuevo()
                    End If
                End If
            Case Keys.F3
                Boton = btnModificar
                If Not Boton Is Nothing Then
                    If Boton.Enabled And Boton.Visible Then
                        Modificar()
                    End If
                End If
            Case Keys.Escape
                ' Escape cancels an edit in progress when Cancelar is enabled; otherwise it closes
                ' the form, provided btnCerrar is usable.
                If btnCancelar.Enabled Then
                    Boton = btnCancelar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Cancelar()
                        End If
                    End If
                Else
                    Boton = btnCerrar
                    If Not Boton Is Nothing Then
                        If Boton.Enabled And Boton.Visible Then
                            Me.Close()
                        End If
                    End If
                End If
            Case Keys.F4
                Boton = btnGuardar
                If Not Boton Is Nothing Then
                    If Boton.Enabled And Boton.Visible Then
                        Guardar()
                    End If
                End If
            Case Keys.F5
                Boton = btnImprimir
                If Not Boton Is Nothing Then
                    If Boton.Enabled And Boton.Visible Then
                    End If
                End If
            Case Keys.F6
            Case Keys.Enter
                ' Enter inside txtObservaciones is left alone so that box keeps the key; anywhere
                ' else SendEnter is called on the form.
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                SendEnter(Me)
            Case Keys.N And e.Alt And e.Control
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                ' Flips whether hidden series are listed, but reloads the series combo only while
                ' NAlbaranAnt is blank.
                If NAlbaranAnt = "" Then CargarComboSeries()
        End Select
    End Sub

    Private Sub dlgDetalleAlbaranSalidaP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(13) Then
            If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
            ' Suppresses the Enter character everywhere except txtObservaciones, matching the
            ' KeyDown branch for the same key.
            e.Handled = True
        End If
    End Sub

    Private Sub CargarComboSeries()
        Dim ds As New DataSet
        Dim Filtro As String
        ' When hidden series are shown, Filtro stays Nothing, which & joins as no text, so the
        ' query lists every series.
        If Not Aplicacion.MostrarSeriesOcultas Then Filtro = " AND isnull(SeriesAlbaranesSalidaP.OcultarSerie,0)=0"
        ConsultaSQL("SELECT * FROM SeriesAlbaranesSalidaP WHERE 1=1 " & Filtro & " ORDER BY Serie", ds)
        cbSerie.Items.Clear()
        For Each Dr As DataRow In ds.Tables(0).Rows
            cbSerie.Items.Add(Dr("Serie"))
        Next
        ' After a reload the first series is selected, so a previous choice is not kept.
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
    End Sub

    Private Sub CargarCombos()

        Dim ds As New DataSet
        ' Ordering by Predefinido DESC puts the predefined type first, so item 0 becomes both the
        ' grid column's null value and the combo's selection.
        ConsultaSQL("SELECT * FROM TiposIVA ORDER BY Predefinido DESC, NIVA", ds)
        For Each Dr As DataRow In ds.Tables(0).Rows
            cTipoIva.Items.Add(Dr("Nombre"))
            cbTipoIVA.Items.Add(Dr("Nombre"))
        Next
        If cTipoIva.Items.Count > 0 Then
            cTipoIva.DefaultCellStyle.NullValue = cTipoIva.Items(0)
            cbTipoIVA.SelectedIndex = 0
        End If

        ConsultaSQL("SELECT * FROM TiposRetencion ORDER BY NRetencion", ds)
        ' <NINGUNO> is always added at index 0, so the count test below is always true and index 0
        ' means no retention.
        cbTipoRetencion.Items.Add("<NINGUNO>")
        For Each Dr As DataRow In ds.Tables(0).Rows
            cbTipoRetencion.Items.Add(Dr("Nombre"))
        Next
        If cbTipoRetencion.Items.Count > 0 Then
            ConsultaSQL("SELECT * FROM TiposRetencion WHERE Predefinido=1", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                ' When a predefined retention exists it is selected by name; otherwise <NINGUNO>
                ' stays selected.
                cbTipoRetencion.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "<NINGUNO>", "dd/MM/yy")
            Else
                cbTipoRetencion.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub CargarConfiguracion()
        chIvaXLinea.Checked = IvaXLineaComprasDef
        ' The checkbox and the working flag start from the same default, so they agree until the
        ' user changes the box.
        IvaXLineaCompras = IvaXLineaComprasDef
    End Sub

    Private Sub CargaValoresPredeterminados()
        Dim rs As New DataSet
        ConsultaSQL("Select * from ConfiguracionGeneral", rs)
        ' With no configuration row the code columns keep whatever visibility the designer gave
        ' them.
        If rs.Tables(0).Rows.Count > 0 Then
            ' Each flag below sets the visibility of exactly one grid column.
            Dim Respuesta As Boolean
            'Visibles Referencias
            Respuesta = ExtraeCampo(rs.Tables(0).Rows(0)("MostrarReferenciaCompras"), False, "dd/MM/yy")
            If Respuesta Then
                cReferencia.Visible = True
            Else
                cReferencia.Visible = False
            End If
            Respuesta = ExtraeCampo(rs.Tables(0).Rows(0)("MostrarCodBarrasCompras"), False, "dd/MM/yy")
            If Respuesta Then
                cCodBarras.Visible = True
            Else
                cCodBarras.Visible = False
            End If
            Respuesta = ExtraeCampo(rs.Tables(0).Rows(0)("MostrarCodBarras2Compras"), False, "dd/MM/yy")
            If Respuesta Then
                cCodBarras2.Visible = True
            Else
                cCodBarras2.Visible = False
            End If
            Respuesta = ExtraeCampo(rs.Tables(0).Rows(0)("MostrarReferenciaClienteCompras"), False, "dd/MM/yy")
            If Respuesta Then
                cReferenciaCliente.Visible = True
            Else
                cReferenciaCliente.Visible = False
            End If
            Respuesta = ExtraeCampo(rs.Tables(0).Rows(0)("MostrarCodBarrasClienteCompras"), False, "dd/MM/yy")
            If Respuesta Then
                cCodBarrasCliente.Visible = True
            Else
                cCodBarrasCliente.Visible = False
            End If
            Respuesta = ExtraeCampo(rs.Tables(0).Rows(0)("MostrarReferenciaProveedorCompras"), False, "dd/MM/yy")
            If Respuesta Then
                cReferenciaProveedor.Visible = True
            Else
                cReferenciaProveedor.Visible = False
            End If
            Respuesta = ExtraeCampo(rs.Tables(0).Rows(0)("MostrarCodBarrasProveedorCompras"), False, "dd/MM/yy")
            If Respuesta Then
                cCodBarrasProveedor.Visible = True
            Else
                cCodBarrasProveedor.Visible = False
            End If
        End If
    End Sub

    Private Sub dlgDetalleAlbaranSalidaP_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ConfiguracionVersionModulos()
        ' Fields are reset to a neutral state before any data is loaded, and the totals display as
        ' 0,00.
        chValorado.Checked = True
        Bloquear(False)
        Habilitar(False)
        CargaValoresPredeterminados()
        CargarConfiguracion()
        DesBloqueo = True
        dtFecha.Value = Now.Date
        lbBase.Text = "0,00"
        lbBase2.Text = "0,00"
        lbImporteIVA.Text = "0,00"
        lbTotal.Text = "0,00"

        ' Combos are filled before the document branch below, so their lists already exist when it
        ' runs.
        CargarCombos()
        CargarComboSeries()
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
        cbOrigenDefecto.SelectedIndex = 0

        If Archivado Then
            ' An archived document can be printed but not modified, and no new one can be started
            ' from here.
            btnModificar.Enabled = False
            btnNuevo.Enabled = False
            btnImprimir.Enabled = True
        End If

        'Cargo los datos del albaran (si procede)
        If NAlbaran = "" And NOrden = "" Then
            ' With neither number set, the form opens on a blank new document.
            Nuevo()
        ElseIf NAlbaran = "" And NOrden <> "" Then
            ' NAlbaran is blank but NOrden is given, so the document is built from that order.
            CargaDatosOrden()
        Else
            ' Any non-blank NAlbaran is loaded whatever NOrden holds.
            CargarAlbaran()
        End If

        ' The reader timer starts only after the document is loaded.
        TimerLectorPuertoSerie.Enabled = True
        TimerLectorPuertoSerie.Start()
    End Sub


End Class
