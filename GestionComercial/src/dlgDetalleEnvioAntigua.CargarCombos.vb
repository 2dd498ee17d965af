' Code-behind for a shipment detail dialog that handles keyboard shortcuts, the load sequence,
' filling the lookup combos from database tables, and starting or clearing a shipment. Load
' disables editing, fills the country and package-type combos, then either starts a new shipment,
' loads an existing one, or prefills fields from a delivery note, depending on shared fields. The
' province and town queries filter on codes cut from the end of the selected country and province
' text. Limpiar runs inside Nuevo before the new code is written to the screen.
Imports GestionComercial.ModuloComun

Partial Public Class dlgDetalleEnvioAntigua
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each shortcut acts only if its toolbar button is both enabled and visible, so the keys
    ''' follow the current toolbar state.
    ''' </summary>
    Private Sub dlgDetalleEnvioAntigua_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim boton As ToolStripButton = Nothing
        Select Case e.KeyCode
            Case Keys.F2
                boton = Me.btnNuevo
                If Not boton Is Nothing Then
                    If boton.Enabled And boton.Visible Then Nuevo()
                End If
            Case Keys.F3
                boton = Me.btnModificar
                If Not boton Is Nothing Then
                    If boton.Enabled And boton.Visible Then Modificar()
                End If
            ' Escape cancels an edit while Cancelar is enabled; otherwise it closes the form
            ' through btnCerrar.
            Case Keys.Escape
                If btnCancelar.Enabled Then
                    boton = Me.btnCancelar
                    If Not boton Is Nothing Then
                        If boton.Enabled And boton.Visible Then Cancelar()
                    End If
                Else
                    boton = Me.btnCerrar
                    If Not boton Is Nothing Then
                        If boton.Enabled And boton.Visible Then Me.Close()
                    End If
                End If
            Case Keys.F4
                boton = Me.btnGuardar
                If Not boton Is Nothing Then
                    If boton.Enabled And boton.Visible Then Guardar()
                End If
            Case Keys.Enter
                ' Enter is left alone in txtObservaciones and passed to SendEnter in every other
                ' control.
                If ActiveControl.Name = "txtObservaciones" Then Exit Sub
                SendEnter(Me)
        End Select
    End Sub

    Private Sub dlgDetalleEnvioAntigua_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Editing is switched off and the combos are filled before any shipment data is written to
        ' the controls.
        Bloquear(False)
        Habilitar(False)
        CargarComboPaises()
        CargaComboTipoBultos()

        If nuevoEnvio Then
            Nuevo()
        End If

        ' Nuevo assigns NEnvio, so a non-empty code it returns also leads to CargarEnvio. If the
        ' demo limit stops Nuevo, NEnvio keeps its earlier value.
        If NEnvio <> "" Then
            CargarEnvio()
        End If

        If NAlbaran <> "" Then
            lbNAlbaran.Text = NAlbaran
            ' A package count of zero leaves the box blank rather than showing "0".
            If NumBultos <> 0 Then txtNumBultos.Text = CStr(NumBultos)
            txtNCliente.Text = NCliente
            lblNombre.Text = Cliente
            CargarDatosCliente()
            ' The delivery address is set only after CargarDatosCliente has run for the client
            ' number just written.
            cbDirecciones.Text = dirEntrega
            If NTransportistaAlb <> "" Then
                txtNTransportista.Text = NTransportistaAlb
                lbTransportista.Text = NomTransportistaAlb
            End If
        End If

    End Sub


    Private Sub CargaComboTipoBultos()
        Dim ds As New DataSet, row As DataRow
        cTipoBulto.Items.Clear()
        ' Unlike the other combos, this one gets no <NINGUNO> entry and no selected index.
        ConsultaSQL("SELECT distinct(Tipo) AS tip FROM TiposBultos ", ds)
        For Each row In ds.Tables(0).Rows
            cTipoBulto.Items.Add(row.Item("tip"))
        Next row
    End Sub

    Private Sub CargarComboProvincias()
        Dim ds As New DataSet, row As DataRow
        cbProvincia.BeginUpdate()
        cbProvincia.Items.Clear()
        ' Items are stored as "Name - Code", so the last three characters give the country code.
        ' For "Spain - ESP" the filter is NPais='ESP'. Single quotes are doubled before the value
        ' goes into the SQL text.
        ConsultaSQL("SELECT * FROM Provincias WHERE NPais='" & Replace(Microsoft.VisualBasic.Right(cbPais.Text, 3), "'", "''") & "' ORDER BY Nombre", ds)
        cbProvincia.Items.Add("<NINGUNO>")
        For Each row In ds.Tables(0).Rows
            cbProvincia.Items.Add(row.Item("Nombre") + " - " + row.Item("Codigo"))
        Next row
        cbProvincia.SelectedIndex = 0
        cbProvincia.EndUpdate()
    End Sub

    Private Sub CargarComboPoblaciones()
        Dim ds As New DataSet, row As DataRow
        cbPoblacion.BeginUpdate()
        cbPoblacion.Items.Clear()
        ' The town list is filtered by both the three-character country code and the two-character
        ' province code taken from the end of each combo's text.
        ConsultaSQL("SELECT * FROM Poblaciones WHERE NPais='" & Replace(Microsoft.VisualBasic.Right(cbPais.Text, 3), "'", "''") & "' AND NProvincia='" & Replace(Microsoft.VisualBasic.Right(cbProvincia.Text, 2), "'", "''") & "' ORDER BY Nombre", ds)
        cbPoblacion.Items.Add("<NINGUNO>")
        For Each row In ds.Tables(0).Rows
            cbPoblacion.Items.Add(row.Item("Nombre") & " - " & row.Item("CPostal") & " - " & row.Item("Codigo"))
        Next row
        cbPoblacion.SelectedIndex = 0
        cbPoblacion.EndUpdate()
    End Sub

    Private Sub CargarComboPaises()
        Dim ds As New DataSet, row As DataRow
        cbPais.BeginUpdate()
        cbPais.Items.Clear()
        ConsultaSQL("SELECT * FROM Paises ORDER BY Nombre", ds)
        ' <NINGUNO> is always item 0, which lets callers reset the combo by selecting index 0.
        cbPais.Items.Add("<NINGUNO>")
        For Each row In ds.Tables(0).Rows
            cbPais.Items.Add(row.Item("Nombre") + " - " + row.Item("Codigo"))
        Next row
        cbPais.SelectedIndex = 0
        cbPais.EndUpdate()
    End Sub

    Private Sub Nuevo()

        ' In demo mode the row count of Envios is read through ExtraeCampo, and a count of five or
        ' more stops a new shipment.
        If versionDemo Then
            Dim ds As New DataSet
            ConsultaSQL("Select Count(*) From Envios", ds)

            If ds.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(ds.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy") >= 5 Then
                    MsgBox("En la versión demo no es posible crear mas de cinco envios.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        Habilitar(True)
        Bloquear(True)
        ' Limpiar blanks lbCodigo and txtNExpedicion, so the new code must be assigned after it.
        Limpiar()
        txtNCliente.Focus()
        lbEstado.Text = "ENVIADO"
        lbEstado.BackColor = Color.FromArgb(252, 250, 148)

        NEnvio = AsignarCodigoEnvio()
        lbCodigo.Text = NEnvio
        txtNExpedicion.Text = NEnvio

        nuevoEnvio = True

    End Sub

    Private Sub Limpiar()
        txtNCliente.Text = ""
        lblNombre.Text = ""
        chOficial.Checked = True
        chPortes.Checked = False
        txtDestinatario.Text = ""
        txtPrecioCoste.Text = ""
        txtPrecioVenta.Text = ""
        txtDestino.Text = ""
        txtNumBultos.Text = ""
        lbCodigo.Text = ""
        dtFecha.Value = Now.Date
        dtFechaEntrega.Value = Now.Date
        txtObservaciones.Text = ""
        txtNExpedicion.Text = ""
        txtNTransportista.Text = ""
        lbTransportista.Text = ""
        Tabla.Rows.Clear()
        ' Setting index 0 needs each combo to already hold at least its <NINGUNO> item.
        cbPoblacion.SelectedIndex = 0
        cbProvincia.SelectedIndex = 0
        cbPoblacion.SelectedIndex = 0
        cbPais.SelectedIndex = 0
        txtCodPostal.Text = ""
        cbDirecciones.Text = ""
    End Sub

End Class
