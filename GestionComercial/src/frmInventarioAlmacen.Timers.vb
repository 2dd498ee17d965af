' Handles a serial-port reader's scans during a warehouse inventory count, polled by
' TimerLectorPuertoSerie. Each tick takes the buffered text from LectorPuertoSerie and reads its
' first three characters. In the "PENDIENTE" state, the scan may be a control code ("%CO" commits,
' "%CA" resets, "%0%" to "%9%" add digits), a location code that moves the
' cbAlmacen/cbPasillo/cbHilera/cbAltura selection, or an article reference that starts a new
' count. The fields DatosArticuloLector, CantidadLector and ProcesoLector hold the article being
' counted between ticks. InformacionArticulo and ErrorAñadiendoArticulo show feedback panels, and
' TimerPanel hides them again.
Partial Class frmInventarioAlmacen
    Inherits System.Windows.Forms.Form

#Region "Timers"

    Private Sub TimerLectorPuertoSerie_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerLectorPuertoSerie.Tick
        ' Scans are processed only while this form is the active MDI child of Principal; otherwise
        ' the buffer is left untouched for a later tick.
        If Not Principal.ActiveMdiChild Is Nothing Then
            If Principal.ActiveMdiChild Is Me Then
                ' The timer is stopped while a scan is handled so another tick cannot process the
                ' same buffer midway, for example during the Application.DoEvents call further
                ' down. It is restarted at the end of this block.
                TimerLectorPuertoSerie.Stop()
                TimerLectorPuertoSerie.Enabled = False
                If LectorPuertoSerie.DatosLeidos <> "" Then
                    ' The raw scan is filtered against the listed character set before it is
                    ' parsed. The filtered text, not the raw buffer, is used for every comparison
                    ' and query below.
                    Dim DatosLeidos As String = PermitirCaracteres(LectorPuertoSerie.DatosLeidos, "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ/*-+,.;:_#@|?¿¡!%$", 1, -1)
                    ' The first three characters select the action, so anything shorter is
                    ' discarded and the timer is resumed without any feedback.
                    If Len(DatosLeidos) < 3 Then
                        LectorPuertoSerie.DatosLeidos = ""
                        TimerLectorPuertoSerie.Enabled = True
                        TimerLectorPuertoSerie.Start()
                        Exit Sub
                    End If
                    If lbEstado.Text = "PENDIENTE" Then
                        Dim PrimerosCaracteres As String = Mid(DatosLeidos, 1, 3)
                        ' Commits the count. The pending article's quantity is written to the
                        ' currently selected location, and then all lector state is cleared and
                        ' the info panel is hidden.
                        If PrimerosCaracteres = "%CO" Then
                            If CantidadLector <> "" And Not IsNothing(DatosArticuloLector) Then
                                ' Preparations in progress for this article at this location are
                                ' added to the typed quantity. For example, CantidadLector "12"
                                ' with 3 in preparation records 15.
                                Dim PreparacionesEnCurso As Decimal = Inventario.ComprobarPreparacionesEnCurso(DatosArticuloLector.NArticulo, DatosArticuloLector.Talla, DatosArticuloLector.Color, cbAlmacen.SelectedValue, cbPasillo.SelectedValue, cbHilera.SelectedValue, cbAltura.SelectedValue)
                                ' The location key has the form almacén-pasillo-hilera-altura, for
                                ' instance "01-2-3-4". This is the same shape the Alturas query
                                ' below builds to match scanned location codes.
                                Inventario.ActualizarCantidadRecuento(DatosArticuloLector.NArticulo, cbAlmacen.SelectedValue & "-" & cbPasillo.SelectedValue & "-" & cbHilera.SelectedValue & "-" & cbAltura.SelectedValue, DatosArticuloLector.Talla, DatosArticuloLector.Color, "", DatosArticuloLector.NMedidaArticuloDefecto, CDec(CantidadLector) + PreparacionesEnCurso, True)
                                CargarTabla()
                                CantidadLector = ""
                                DatosArticuloLector = Nothing
                                ProcesoLector = False
                                gbInformacion.Visible = False
                            ElseIf IsNothing(DatosArticuloLector) Then
                                ErrorAñadiendoArticulo("Debe seleccionar el artículo")
                            ElseIf CantidadLector = "" Then
                                ErrorAñadiendoArticulo("Debe introducir la cantidad")
                            End If
                        ElseIf PrimerosCaracteres = "%CA" Then
                            If ProcesoLector Then
                                ErrorAñadiendoArticulo("Proceso de introducción de artículo cancelado")
                            End If
                            CantidadLector = ""
                            DatosArticuloLector = Nothing
                            ProcesoLector = False
                        ElseIf PrimerosCaracteres = "%0%" Then
                            If Not IsNothing(DatosArticuloLector) Then
                                CantidadLector += "0"
                                InformacionArticulo(DatosArticuloLector.Nombre, DatosArticuloLector.Talla, DatosArticuloLector.Color, DatosArticuloLector.NMedidaArticuloDefecto, CantidadLector)
                            Else
                                ErrorAñadiendoArticulo("Debe seleccionar el artículo")
                            End If
                        ElseIf PrimerosCaracteres = "%1%" Then
                            If Not IsNothing(DatosArticuloLector) Then
                                CantidadLector += "1"
                                InformacionArticulo(DatosArticuloLector.Nombre, DatosArticuloLector.Talla, DatosArticuloLector.Color, DatosArticuloLector.NMedidaArticuloDefecto, CantidadLector)
                            Else
                                ErrorAñadiendoArticulo("Debe seleccionar el artículo")
                            End If
                        ElseIf PrimerosCaracteres = "%2%" Then
                            If Not IsNothing(DatosArticuloLector) Then
                                CantidadLector += "2"
                                InformacionArticulo(DatosArticuloLector.Nombre, DatosArticuloLector.Talla, DatosArticuloLector.Color, DatosArticuloLector.NMedidaArticuloDefecto, CantidadLector)
                            Else
                                ErrorAñadiendoArticulo("Debe seleccionar el artículo")
                            End If
                        ElseIf PrimerosCaracteres = "%3%" Then
                            If Not IsNothing(DatosArticuloLector) Then
                                CantidadLector += "3"
                                InformacionArticulo(DatosArticuloLector.Nombre, DatosArticuloLector.Talla, DatosArticuloLector.Color, DatosArticuloLector.NMedidaArticuloDefecto, CantidadLector)
                            Else
                                ErrorAñadiendoArticulo("Debe seleccionar el artículo")
                            End If
                        ElseIf PrimerosCaracteres = "%4%" Then
                            If Not IsNothing(DatosArticuloLector) Then
                                CantidadLector += "4"
                                InformacionArticulo(DatosArticuloLector.Nombre, DatosArticuloLector.Talla, DatosArticuloLector.Color, DatosArticuloLector.NMedidaArticuloDefecto, CantidadLector)
                            Else
                                ErrorAñadiendoArticulo("Debe seleccionar el artículo")
                            End If
                        ElseIf PrimerosCaracteres = "%5%" Then
                            If Not IsNothing(DatosArticuloLector) Then
                                CantidadLector += "5"
                                InformacionArticulo(DatosArticuloLector.Nombre, DatosArticuloLector.Talla, DatosArticuloLector.Color, DatosArticuloLector.NMedidaArticuloDefecto, CantidadLector)
                            Else
                                ErrorAñadiendoArticulo("Debe seleccionar el artículo")
                            End If
                        ElseIf PrimerosCaracteres = "%6%" Then
                            If Not IsNothing(DatosArticuloLector) Then
                                CantidadLector += "6"
                                InformacionArticulo(DatosArticuloLector.Nombre, DatosArticuloLector.Talla, DatosArticuloLector.Color, DatosArticuloLector.NMedidaArticuloDefecto, CantidadLector)
                            Else
                                ErrorAñadiendoArticulo("Debe seleccionar el artículo")
                            End If
                        ElseIf PrimerosCaracteres = "%7%" Then
                            If Not IsNothing(DatosArticuloLector) Then
                                CantidadLector += "7"
                                InformacionArticulo(DatosArticuloLector.Nombre, DatosArticuloLector.Talla, DatosArticuloLector.Color, DatosArticuloLector.NMedidaArticuloDefecto, CantidadLector)
                            Else
                                ErrorAñadiendoArticulo("Debe seleccionar el artículo")
                            End If
                        ElseIf PrimerosCaracteres = "%8%" Then
                            If Not IsNothing(DatosArticuloLector) Then
                                CantidadLector += "8"
                                InformacionArticulo(DatosArticuloLector.Nombre, DatosArticuloLector.Talla, DatosArticuloLector.Color, DatosArticuloLector.NMedidaArticuloDefecto, CantidadLector)
                            Else
                                ErrorAñadiendoArticulo("Debe seleccionar el artículo")
                            End If
                        ElseIf PrimerosCaracteres = "%9%" Then
                            If Not IsNothing(DatosArticuloLector) Then
                                CantidadLector += "9"
                                InformacionArticulo(DatosArticuloLector.Nombre, DatosArticuloLector.Talla, DatosArticuloLector.Color, DatosArticuloLector.NMedidaArticuloDefecto, CantidadLector)
                            Else
                                ErrorAñadiendoArticulo("Debe seleccionar el artículo")
                            End If
                        Else
                            ' With no article selected, a scan is first tried as a location code
                            ' and, if no location matches, as an article reference.
                            If Not ProcesoLector Then
                                Dim MostrarErrorArticulo As Boolean
                                Dim dtUbicacion As New DataTable
                                ' Single quotes in the scan are doubled so that they end up inside
                                ' the SQL string literal. The match compares the text against the
                                ' hyphen-joined location columns.
                                ConsultaSQL("SELECT * FROM Alturas WHERE NAlmacen + '-' + cast(NPasillo as varchar) + '-' + cast(Hilera as varchar) + '-' + cast(Altura as varchar) ='" & Replace(DatosLeidos, "'", "''") & "'", dtUbicacion, -1)
                                If dtUbicacion.Rows.Count > 0 Then
                                    ' A matching row moves all four location combos to that
                                    ' location and reloads the grid. Later article scans are then
                                    ' counted against it.
                                    cbAlmacen.SelectedValue = ExtraeCampo(dtUbicacion.Rows(0).Item("NAlmacen"), "", "dd/MM/yy")
                                    cbPasillo.SelectedValue = ExtraeCampo(dtUbicacion.Rows(0).Item("NPasillo"), "", "dd/MM/yy")
                                    cbHilera.SelectedValue = ExtraeCampo(dtUbicacion.Rows(0).Item("Hilera"), "", "dd/MM/yy")
                                    cbAltura.SelectedValue = ExtraeCampo(dtUbicacion.Rows(0).Item("Altura"), "", "dd/MM/yy")
                                    CargarTabla()
                                    MostrarErrorArticulo = False
                                Else
                                    MostrarErrorArticulo = True
                                End If

                                If MostrarErrorArticulo And lbEstado.Text = "PENDIENTE" Then
                                    ' Pending window messages are pumped before the article
                                    ' lookup. The reader timer is already stopped, so this cannot
                                    ' re-enter the tick.
                                    Application.DoEvents()
                                    Dim DA As New clsDatosArticulo
                                    DA.CargarDatosDesdeColumna(DatosLeidos, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")
                                    ' An NArticulo greater than zero is taken as "reference
                                    ' found". That article becomes the one being counted, and
                                    ' ProcesoLector blocks further non-control scans until "%CO"
                                    ' or "%CA" arrives.
                                    If DA.NArticulo > 0 Then
                                        ProcesoLector = True
                                        DatosArticuloLector = DA
                                        ' An article-location record is created if it does not
                                        ' exist yet, so the later "%CO" update has a row to act
                                        ' on.
                                        If Not Inventario.ComprobarRegistroArticuloUbicacion(DA.NArticulo, DA.Talla, DA.Color, "", cbAlmacen.SelectedValue, cbPasillo.SelectedValue, cbHilera.SelectedValue, cbAltura.SelectedValue) Then
                                            Inventario.AgregarRegistroArticuloUbicacion(DA.NArticulo, DA.Talla, DA.Color, "", cbAlmacen.SelectedValue, cbPasillo.SelectedValue, cbHilera.SelectedValue, cbAltura.SelectedValue)
                                        End If
                                        InformacionArticulo(DatosArticuloLector.Nombre, DatosArticuloLector.Talla, DatosArticuloLector.Color, DatosArticuloLector.NMedidaArticuloDefecto, "")
                                    Else
                                        ErrorAñadiendoArticulo("No existe el artículo con código de barras '" & DatosLeidos & "'")
                                    End If
                                End If
                            Else
                                ' While an article is selected, any non-control scan is rejected.
                                ' This includes location codes, so the location cannot change
                                ' mid-count.
                                ErrorAñadiendoArticulo("Debe introducir la cantidad del artículo seleccionado")
                            End If
                        End If
                    ElseIf lbEstado.Text = "FINALIZADO" Then
                        Dim dtUbicacion As New DataTable
                        ConsultaSQL("SELECT * FROM Alturas WHERE NAlmacen + '-' + cast(NPasillo as varchar) + '-' + cast(Hilera as varchar) + '-' + cast(Altura as varchar) ='" & Replace(DatosLeidos, "'", "''") & "'", dtUbicacion, -1)
                        If dtUbicacion.Rows.Count > 0 Then
                            cbAlmacen.SelectedValue = ExtraeCampo(dtUbicacion.Rows(0).Item("NAlmacen"), "", "dd/MM/yy")
                            cbPasillo.SelectedValue = ExtraeCampo(dtUbicacion.Rows(0).Item("NPasillo"), "", "dd/MM/yy")
                            cbHilera.SelectedValue = ExtraeCampo(dtUbicacion.Rows(0).Item("Hilera"), "", "dd/MM/yy")
                            cbAltura.SelectedValue = ExtraeCampo(dtUbicacion.Rows(0).Item("Altura"), "", "dd/MM/yy")
                            CargarTabla()
                        End If
                    End If
                    ' The buffer is cleared only after a scan of three or more characters has been
                    ' handled, so the next tick waits for new reader data.
                    LectorPuertoSerie.DatosLeidos = ""
                End If
                TimerLectorPuertoSerie.Enabled = True
                TimerLectorPuertoSerie.Start()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides the information, article and error panels at once without waiting for TimerPanel.
    ''' </summary>
    Private Sub btnOcultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOcultar.Click
        gbInformacion.Visible = False
        pInformacion.Visible = False
        PanelError.Visible = False
    End Sub

    ''' <summary>
    ''' Fires once after a message is shown. It stops itself and hides every feedback panel, so
    ''' feedback disappears automatically.
    ''' </summary>
    Private Sub TimerPanel_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerPanel.Tick
        TimerPanel.Stop()
        TimerPanel.Enabled = False
        gbInformacion.Visible = False
        pInformacion.Visible = False
        PanelError.Visible = False
    End Sub

#End Region

#Region "Funciones"

    ''' <summary>
    ''' Fills the article labels and shows the information panel in place of the error panel.
    ''' Cantidad is shown as the raw typed string, which can be empty right after a scan.
    ''' </summary>
    Private Sub InformacionArticulo(ByVal Articulo As String, ByVal Talla As String, ByVal Color As String, ByVal Medida As String, ByVal Cantidad As String)
        lbArticulo.Text = Articulo
        lbTalla.Text = Talla
        lbColor.Text = Color
        lbMedida.Text = Medida
        lbCantidad.Text = Cantidad

        ' Stopping before restarting resets the countdown, so each new scan keeps the panel
        ' visible for a full TimerPanel interval.
        TimerPanel.Stop()
        TimerPanel.Enabled = False
        gbInformacion.Visible = True
        pInformacion.Visible = True
        PanelError.Visible = False
        TimerPanel.Enabled = True
        TimerPanel.Start()
    End Sub

    ''' <summary>
    ''' Shows TextoError in the error panel, inside the same group box as the article panel, and
    ''' plays Error.WAV from the application folder. The display times out like InformacionArticulo.
    ''' </summary>
    Private Sub ErrorAñadiendoArticulo(ByVal TextoError As String)
        lbTextoError.Text = TextoError

        TimerPanel.Stop()
        TimerPanel.Enabled = False
        gbInformacion.Visible = True
        pInformacion.Visible = False
        PanelError.Visible = True
        TimerPanel.Enabled = True
        TimerPanel.Start()
        ' Any failure creating or playing the sound is swallowed, so the error message still shows
        ' when the file is absent.
        Try
            Dim Sound As New System.Media.SoundPlayer
            Sound.SoundLocation = Application.StartupPath & "\Error.WAV"
            Sound.Play()
        Catch ex As Exception

        End Try
    End Sub

#Region "Botones"

    ''' <summary>
    ''' Same effect as btnOcultar: closes every feedback panel immediately.
    ''' </summary>
    Private Sub btnOcultareError_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOcultareError.Click
        gbInformacion.Visible = False
        pInformacion.Visible = False
        PanelError.Visible = False
    End Sub

    ''' <summary>
    ''' After confirmation, the inventory is finalised and replaced by a new clsInventario built
    ''' from the same NInventario. The form is then cleared, its controls are disabled and Timer1 is
    ''' stopped.
    ''' </summary>
    Private Sub btnFinalizarInventario_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFinalizarInventario.Click
        If MsgBox("¿Desea finalizar el inventario actual?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Inventario.FinalizarInventario()
            Inventario = New clsInventario(Inventario.NInventario)
            Limpiar()
            Habilitar(False)
            Timer1.Enabled = False
            Timer1.Stop()
        End If
    End Sub

#End Region

#End Region

End Class
