' Loads a supplier's data into this dialog and switches it between viewing and editing a supplier
' delivery note. CargarDatosProveedor looks up the typed supplier code, fills the VAT, retention
' and payment controls, then generates due dates and picks the default origin. Nuevo, Modificar
' and Cancelar always call Habilitar and Bloquear with the same flag, so the toolbar and the
' editable areas change state together. These methods share the form fields NAlbaran, NAlbaranAnt,
' NuevoPedido and ModificarAlbaran. ActualizarCodigoAlbaran reads NAlbaranAnt, Modificar sets it
' and Limpiar clears it.
Imports System.ComponentModel
Imports System.Data.SqlClient

Partial Public Class dlgDetalleAlbaranSalidaP
    Inherits System.Windows.Forms.Form

    Private Sub CargarDatosProveedor()
        ' One DataSet is reused for every query in this method, and each check reads its Tables(0)
        ' right after the latest ConsultaSQL call.
        Dim DatosProveedor As New DataSet

        ' An empty code box does nothing at all: no lookup and no fields cleared.
        If txtNProveedor.Text <> "" Then
            ' An exact code is tried first, then the code padded with zeros to six digits. Otherwise
            ' the leading wildcard matches any supplier code ending in the typed text, and a supplier
            ' is loaded only when a single one matches; its code then replaces what was typed. Single
            ' quotes are doubled to keep the literal intact.
            Dim SQLProveedor As String = "SELECT NProveedor as Codigo,Proveedores.NRetencion, Proveedores.Nombre, TiposIVA.Nombre AS NombreIVA, FormasPago.Descripcion as FormaPago, FormasPago.CPago,Proveedores.FPago " & _
                  " FROM Proveedores LEFT OUTER JOIN FormasPago ON Proveedores.CPago = FormasPago.CPago LEFT OUTER JOIN " & _
                  "TiposIVA ON Proveedores.NIVA = TiposIVA.NIVA " & _
                  " WHERE NProveedor "
            Dim CodigoBuscado As String = Replace(Trim(txtNProveedor.Text), "'", "''")
            ConsultaSQL(SQLProveedor & "= '" & CodigoBuscado & "'", DatosProveedor)
            ' The padded retry pads only shorter codes: "42" becomes "000042", while a code of six
            ' or more characters is sent unchanged.
            If DatosProveedor.Tables(0).Rows.Count = 0 Then ConsultaSQL(SQLProveedor & "= '" & CodigoBuscado.PadLeft(6, "0"c) & "'", DatosProveedor)
            If DatosProveedor.Tables(0).Rows.Count = 0 Then
                ' "%42" matches both "000042" and "000142". Two or more matches fall through to
                ' the else branch, so no supplier is loaded.
                ConsultaSQL(SQLProveedor & "LIKE '%" & CodigoBuscado & "'", DatosProveedor)
            End If
            If DatosProveedor.Tables(0).Rows.Count = 1 Then
                'recupera los datos del cliente
                txtNProveedor.Text = ExtraeCampo(DatosProveedor.Tables(0).Rows(0)("Codigo"), "", "dd/MM/yy")
                lblNombre.Text = ExtraeCampo(DatosProveedor.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")

                cbTipoIVA.Text = ExtraeCampo(DatosProveedor.Tables(0).Rows(0)("NombreIVA"), "<NINGUNO>", "dd/MM/yy")
                cbTipoRetencion.Text = ExtraeNombreRetencion(ExtraeCampo(DatosProveedor.Tables(0).Rows(0)("NRetencion"), "", "dd/MM/yy"))

                ' The stored FPago value is used directly as the combo index. Only index 1 shows
                ' the payment-form code, name and buttons.
                cbFormaPago.SelectedIndex = ExtraeCampo(DatosProveedor.Tables(0).Rows(0)("FPago"), 0, "dd/MM/yy")
                If cbFormaPago.SelectedIndex = 1 Then
                    lbNFPago.Visible = True
                    lbFPago.Visible = True
                    btnBuscarFPago.Visible = True
                    btnFPago.Visible = True
                    lbNFPago.Text = ExtraeCampo(DatosProveedor.Tables(0).Rows(0)("CPago"), "", "dd/MM/yy")
                    lbFPago.Text = ExtraeCampo(DatosProveedor.Tables(0).Rows(0)("FormaPago"), "", "dd/MM/yy")
                Else
                    lbNFPago.Visible = False
                    lbFPago.Visible = False
                    btnBuscarFPago.Visible = False
                    btnFPago.Visible = False
                End If

                If cbTipoIVA.Items.Count > 0 Then
                    ' When the first entry is selected, the VAT type marked Predefinido=1 is shown
                    ' instead. If there is none, the first entry stays.
                    If cbTipoIVA.SelectedIndex = 0 Then
                        ' This query overwrites DatosProveedor, so every supplier field must be
                        ' read before this point.
                        ConsultaSQL("SELECT * FROM TiposIVA WHERE Predefinido=1", DatosProveedor)
                        If DatosProveedor.Tables(0).Rows.Count > 0 Then
                            cbTipoIVA.Text = ExtraeCampo(DatosProveedor.Tables(0).Rows(0)("Nombre"), "<NINGUNO>", "dd/MM/yy")
                        Else
                            cbTipoIVA.SelectedIndex = 0
                        End If
                    End If
                End If


                If cbTipoRetencion.Items.Count > 0 Then
                    If cbTipoRetencion.SelectedIndex = 0 Then
                        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Predefinido=1", DatosProveedor)
                        If DatosProveedor.Tables(0).Rows.Count > 0 Then
                            cbTipoRetencion.Text = ExtraeCampo(DatosProveedor.Tables(0).Rows(0)("Nombre"), "<NINGUNO>", "dd/MM/yy")
                        Else
                            cbTipoRetencion.SelectedIndex = 0
                        End If
                    End If
                End If

                ' Runs only after a single supplier has been loaded and its payment and tax fields
                ' have been set.
                GenerarVencimientos()
                cbSerie.Focus()
                ' Index 1 is chosen when clsProveedor.ProveedorMateriasPrimas returns True for the
                ' loaded code, otherwise index 0.
                If clsProveedor.ProveedorMateriasPrimas(txtNProveedor.Text) Then
                    cbOrigenDefecto.SelectedIndex = 1
                Else
                    cbOrigenDefecto.SelectedIndex = 0
                End If

            Else
                ' With no single matching supplier, only the name is cleared. The other fields keep their
                ' earlier values and focus returns to the code box.
                lblNombre.Text = ""
                txtNProveedor.Focus()
            End If
        End If
    End Sub

#Region "Declaraciones"
#End Region
#Region "Funciones"
    ''' <summary>
    ''' Keeps the toolbar consistent with the mode. With True only Guardar and Cancelar are enabled;
    ''' with False the opposite holds.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)
        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnImprimir.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
    End Sub

    ''' <summary>
    ''' Also sets the editando flag and makes the concept grid read-only outside edit mode, where
    ''' clicks select whole rows.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        If activo Then
            dgConceptos.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        Else
            dgConceptos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If

        GroupBox2.Enabled = activo
        gbGeneral.Enabled = activo
        GroupBox4.Enabled = activo
        editando = activo
        dgConceptos.ReadOnly = Not activo
        btnAñadirArticulo.Enabled = activo
        btnEliminarArticulo.Enabled = activo
        btnBuscarArticulo.Enabled = activo
        dgVencimientos.Enabled = activo
        cbTipoIVA.Enabled = activo
        frFormaPago.Enabled = activo
        frVencimientos.Enabled = activo
        frResumen.Enabled = activo
    End Sub

    ''' <summary>
    ''' The first three characters of NAlbaranAnt are compared with the series plus the two-digit
    ''' year. Example: with NAlbaranAnt starting "A" plus the year digits, choosing series "B" or a
    ''' date in another year makes the prefix differ, so a new code is requested. Mid(...,2) drops
    ''' the first character, so lbCodigo holds the number without the series, and this comparison
    ''' assumes a one-character series.
    ''' </summary>
    Private Sub ActualizarCodigoAlbaran()

        ' An empty NAlbaranAnt, as Limpiar leaves it, always leads to a freshly assigned code.
        If NAlbaranAnt = "" Or (cbSerie.Text & dtFecha.Value.ToString("yy")) <> Mid(NAlbaranAnt, 1, 3) Then
            ' Si no hay albarán o si ha cambiado el año lo generamos de nuevo
            lbCodigo.Text = Mid(clsAlbaranSalidaP.AsignarCodigo(cbSerie.Text, dtFecha.Value), 2)
        ElseIf (cbSerie.Text & dtFecha.Value.ToString("yy")) = Mid(NAlbaranAnt, 1, 3) Then
            ' Si no ha cambiado el año mantenemos el numero de albarán
            lbCodigo.Text = Mid(NAlbaranAnt, 2)
        End If

    End Sub

    Private Sub Limpiar()
        txtNProveedor.Text = ""
        lblNombre.Text = ""
        lbCodigo.Text = ""
        dtFecha.Value = Now.Date

        gbDatosOrden.Visible = False
        NOrden = ""
        NProceso = ""

        lbProceso.Text = ""
        lbOrden.Text = ""
        lbProceso.Tag = ""
        lbOrden.Tag = ""

        ' The items are rebuilt, not appended, so repeated clears never duplicate the two origins.
        cOrigen.Items.Clear()
        cOrigen.Items.Add("Artículo")
        cOrigen.Items.Add("Mat. Prima")

        txtObservaciones.Text = ""
        txtNPedidoCliente.Text = ""
        cbFormaPago.SelectedIndex = 0
        lbImporteRecargo.Text = "0.00"
        dgConceptos.Rows.Clear()
        chDescuento.Checked = False
        lbBase.Text = "0.00"
        lbBase2.Text = "0.00"
        lbImporteIVA.Text = "0.00"
        lbImporteRetencion.Text = "0.00"
        txtDtoPPago.Text = ""
        lblTotalVencim.Text = ""
        lbTotal.Text = "0.00"
        ' Resetting this makes the next ActualizarCodigoAlbaran assign a new number rather than
        ' keep the previous one.
        NAlbaranAnt = ""
        cbOrigenDefecto.SelectedIndex = 0

        ' The due-date table and its grid are cleared together so they stay in step.
        Vencim.Vencimientos.Clear()
        Vencim.Vencimientos.Rows.Clear()
        dgVencimientos.Rows.Clear()

        Importe = 0
        ImporteTotal = 0
    End Sub

    ''' <summary>
    ''' Order matters here: Limpiar runs before ActualizarCodigoAlbaran, so a new note always gets a
    ''' newly assigned code, and NAlbaran is then rebuilt as series plus that code.
    ''' </summary>
    Private Sub Nuevo()
        If versionDemo Then
            'Miramos cuantos albaranes hay
            Dim dSet As New DataSet
            ConsultaSQL("Select Count(*) From AlbaranesSalidaP", dSet)
            If dSet.Tables(0).Rows.Count > 0 Then
                ' The count covers every existing row, so creation is blocked once five notes
                ' exist.
                If ExtraeCampo(dSet.Tables(0).Rows(0)(0), 0, "dd/MM/yy") >= 5 Then
                    MsgBox("En la versión demo no es posible crear mas de cinco albaranes de salida a proveedor.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        Habilitar(True)
        Bloquear(True)
        Limpiar()
        txtNProveedor.Focus()
        lbEstado.Text = "PENDIENTE"
        lbEstado.BackColor = Color.FromArgb(254, 61, 61)
        ActualizarCodigoAlbaran()
        NAlbaran = cbSerie.Text & lbCodigo.Text
        cbSerie.Enabled = True
        ModificarAlbaran = False
        NuevoPedido = True

    End Sub
#End Region 'Funciones

#Region "Eventos Formulario"
    Private Sub dlgDetalleAlbaranSalidaP_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The title-bar buttons are removed again on every resize, leaving btnCerrar as the
        ' visible way to close.
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        ' When GetAvailableName returns False the click is ignored and the form keeps its current
        ' state.
        If Not Principal.GetAvailableName("Nuevo Pedido Ent.") Then Exit Sub
        Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        ' Committing pending cell edits first lets Guardar see values still being typed in either
        ' grid.
        dgConceptos.EndEdit()
        dgVencimientos.EndEdit()
        Guardar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    Public Sub Modificar()
        Habilitar(True)
        Bloquear(True)
        txtNProveedor.Focus()
        NuevoPedido = False
        ModificarAlbaran = True
        ' Keeping the current number lets ActualizarCodigoAlbaran reuse it unless the series or
        ' year changes.
        NAlbaranAnt = NAlbaran
    End Sub

    Private Sub Cancelar()
        Habilitar(False)
        Bloquear(False)
        Limpiar()
        ' Bloquear(False) has just enabled Modificar and Imprimir. For a cancelled new note
        ' nothing was saved, so both are disabled again.
        If NuevoPedido Then
            btnModificar.Enabled = False
            btnImprimir.Enabled = False
        End If

    End Sub
#End Region 'Eventos Formulario

End Class
