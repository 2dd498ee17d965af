' Drives the edit cycle of an incoming delivery-note dialog: starting a new note, opening the
' loaded one for changes, cancelling and closing. Nuevo and Modificar both call Habilitar(True)
' and Bloquear(True) to unlock the input areas and leave only Save and Cancel active; Cancelar
' reverses both and calls Limpiar to reset the form. The flags NuevoPedido and ModificarAlbaran
' record the active mode, and NAlbaranAnt decides whether ActualizarCodigoAlbaran keeps the
' current number or asks for a new one. CargarDatosProveedor fills the header from the supplier
' tables, and ValidarCantidadSaldoFila checks grid quantities against the loaded order in
' dtArticulosOrden.
Partial Public Class dlgDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Marks a concept row whose quantity exceeds what the loaded order holds for the same article,
    ''' size and colour; the article code comes from the row's Tag, not from a cell. Nothing is
    ''' checked while dtArticulosOrden is Nothing, and ErrorText is only set here, not reset.
    ''' </summary>
    Private Sub ValidarCantidadSaldoFila(ByVal Fila As Integer)
        If Not dtArticulosOrden Is Nothing Then
            ' Quotes are doubled so each value stays inside its filter literal. Example: order
            ' rows of 5 and 3 for the same article, size and colour sum to 8.
            Dim Cantidad As Integer = ExtraeCampo(dtArticulosOrden.Compute("Sum(Cantidad)", "NArticulo='" & Replace(dgConceptos.Rows(Fila).Tag, "'", "''") & "' and Talla='" & Replace(dgConceptos.Rows(Fila).Cells(cTalla.Name).Value, "'", "''") & "' and Color='" & Replace(dgConceptos.Rows(Fila).Cells(cColor.Name).Value, "'", "''") & "'"))
            ' The test is strict, so with a sum of 8 a row asking for 8 passes and one asking for
            ' 10 gets the error.
            If Cantidad < CInt(TextoNumerico(ExtraeCampo(dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value))) Then
                dgConceptos.Rows(Fila).ErrorText = "La cantidad indicada es superior a la que podemos validar (" & Cantidad & ")."
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the header from the supplier typed in txtNProveedor: name, VAT type, withholding type,
    ''' payment method, due dates and default origin. An empty box does nothing.
    ''' </summary>
    Private Sub CargarDatosProveedor()
        Dim Datos As New DataSet
        If txtNProveedor.Text <> "" Then
            ' An exact code is tried first, then the code padded with zeros to the six digits new
            ' suppliers get, so "12" finds "000012". Otherwise the leading wildcard matches any code
            ' ending in the typed text, so "12" can match both "0112" and "112". A supplier is
            ' loaded only when a single row is returned, and the box is then overwritten with that
            ' full code. Doubling quotes keeps the typed text inside the literal.
            Dim SQLProveedor As String = "SELECT NProveedor as Codigo,Proveedores.NRetencion, Proveedores.Nombre, TiposIVA.Nombre AS NombreIVA, FormasPago.Descripcion as FormaPago, FormasPago.CPago,Proveedores.FPago  FROM Proveedores LEFT OUTER JOIN FormasPago ON Proveedores.CPago = FormasPago.CPago LEFT OUTER JOIN TiposIVA ON Proveedores.NIVA = TiposIVA.NIVA  WHERE NProveedor "
            Dim CodigoBuscado As String = Replace(Trim(txtNProveedor.Text), "'", "''")
            ConsultaSQL(SQLProveedor & "= '" & CodigoBuscado & "'", Datos)
            If Datos.Tables(0).Rows.Count = 0 Then ConsultaSQL(SQLProveedor & "= '" & CodigoBuscado.PadLeft(6, "0"c) & "'", Datos)
            If Datos.Tables(0).Rows.Count = 0 Then
                ConsultaSQL(SQLProveedor & "LIKE '%" & CodigoBuscado & "'", Datos)
            End If
            ' No match or several matches go to the Else branch, which clears the name and returns
            ' focus to the code box.
            If Datos.Tables(0).Rows.Count = 1 Then
                txtNProveedor.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Codigo"))
                lblNombre.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Nombre"))
                cbTipoIVA.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("NombreIVA"), "<NINGUNO>")
                cbTipoRetencion.Text = ExtraeNombreRetencion(ExtraeCampo(Datos.Tables(0).Rows(0)("NRetencion")))
                ' FPago picks the payment-mode index; index 1 shows the payment-method code, its
                ' description and both buttons, and any other index hides them.
                cbFormaPago.SelectedIndex = ExtraeCampo(Datos.Tables(0).Rows(0)("FPago"), 0)
                If cbFormaPago.SelectedIndex = 1 Then
                    lbNFPago.Visible = True
                    lbFPago.Visible = True
                    btnBuscarFPago.Visible = True
                    btnFPago.Visible = True
                    lbNFPago.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("CPago"))
                    lbFPago.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("FormaPago"))
                Else
                    lbNFPago.Visible = False
                    lbFPago.Visible = False
                    btnBuscarFPago.Visible = False
                    btnFPago.Visible = False
                End If
                ' When the supplier's VAT type leaves index 0 selected, the type flagged
                ' Predefinido=1 is applied instead. Datos is reused for this query, so every
                ' supplier field must already have been read by this point.
                If cbTipoIVA.Items.Count > 0 Then
                    If cbTipoIVA.SelectedIndex = 0 Then
                        ConsultaSQL("SELECT * FROM TiposIVA WHERE Predefinido=1", Datos)
                        If Datos.Tables(0).Rows.Count > 0 Then
                            cbTipoIVA.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Nombre"), "<NINGUNO>")
                        Else
                            cbTipoIVA.SelectedIndex = 0
                        End If
                    End If
                End If
                If cbTipoRetencion.Items.Count > 0 Then
                    If cbTipoRetencion.SelectedIndex = 0 Then
                        ConsultaSQL("SELECT * FROM TiposRetencion WHERE Predefinido=1", Datos)
                        If Datos.Tables(0).Rows.Count > 0 Then
                            cbTipoRetencion.Text = ExtraeCampo(Datos.Tables(0).Rows(0)("Nombre"), "<NINGUNO>")
                        Else
                            cbTipoRetencion.SelectedIndex = 0
                        End If
                    End If
                End If
                ' Runs once the payment fields above are set.
                GenerarVencimientos()
                cbSerie.Focus()
                ' Raw-material suppliers default new lines to origin index 1; all others default
                ' to index 0.
                If clsProveedor.ProveedorMateriasPrimas(txtNProveedor.Text) Then
                    cbOrigenDefecto.SelectedIndex = 1
                Else
                    cbOrigenDefecto.SelectedIndex = 0
                End If
            Else
                lblNombre.Text = ""
                txtNProveedor.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' True means editing: only Save and Cancel work, and Close is disabled so the dialog cannot be
    ''' closed by button mid-edit. False reverses every button.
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
    ''' Also sets the editando flag. Editing uses RowHeaderSelect so single cells can be edited;
    ''' read-only mode selects whole rows.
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

    Private Sub ActualizarCodigoAlbaran()
        ' The first three characters of NAlbaranAnt are compared with the series plus the
        ' two-digit year. Example: series "A" and a 2024 date give "A24"; if NAlbaranAnt starts
        ' with "A24" the number is kept, otherwise (a new note, or a changed series or year)
        ' AsignarCodigo supplies a new one. Either way the first character is dropped, so lbCodigo
        ' holds the code without its series.
        If NAlbaranAnt = "" Or cbSerie.Text & dtFecha.Value.ToString("yy") <> Mid(NAlbaranAnt, 1, 3) Then
            lbCodigo.Text = Mid(clsAlbaranEntrada.AsignarCodigo(cbSerie.Text, dtFecha.Value), 2)
        ElseIf cbSerie.Text & dtFecha.Value.ToString("yy") = Mid(NAlbaranAnt, 1, 3) Then
            lbCodigo.Text = Mid(NAlbaranAnt, 2)
        End If
    End Sub

    ''' <summary>
    ''' Clearing NAlbaranAnt makes the next ActualizarCodigoAlbaran request a fresh number. Both the
    ''' due-date table and its grid are emptied.
    ''' </summary>
    Private Sub Limpiar()
        txtNProveedor.Text = ""
        lblNombre.Text = ""
        lbCodigo.Text = ""
        dtFecha.Value = Now.Date
        NOrden = ""
        NProceso = ""
        lbProceso.Text = ""
        lbOrden.Text = ""
        lbProceso.Tag = ""
        lbOrden.Tag = ""
        ' The origin column list is rebuilt with its two fixed entries.
        cOrigen.Items.Clear()
        cOrigen.Items.Add("Artículo")
        cOrigen.Items.Add("Mat. Prima")
        dtArticulosOrden = Nothing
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
        NAlbaranAnt = ""
        cbOrigenDefecto.SelectedIndex = 0
        Vencim.Vencimientos.Clear()
        Vencim.Vencimientos.Rows.Clear()
        dgVencimientos.Rows.Clear()
        Importe = 0
        ImporteTotal = 0
    End Sub

    ''' <summary>
    ''' Limpiar must run before ActualizarCodigoAlbaran: it empties NAlbaranAnt and resets the date
    ''' to today, so the new number is based on the current series and year.
    ''' </summary>
    Private Sub Nuevo()
        If versionDemo Then
            Dim dtNumero As New DataSet
            ConsultaSQL("Select Count(*) From AlbaranesEntrada", dtNumero)
            If dtNumero.Tables(0).Rows.Count > 0 Then
                ' Five existing notes already block the sixth in the demo.
                If ExtraeCampo(dtNumero.Tables(0).Rows(0)(0), 0) >= 5 Then
                    MsgBox("En la versión demo no es posible crear mas de cinco albaranes de entrada.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        Habilitar(True)
        Bloquear(True)
        Limpiar()
        txtNProveedor.Focus()
        ActualizarCodigoAlbaran()
        ' Rebuilds the full number by putting the series back in front of the code shown.
        NAlbaran = cbSerie.Text & lbCodigo.Text
        cbSerie.Enabled = True
        ModificarAlbaran = False
        NuevoPedido = True
    End Sub

    Private Sub dlgDetalleAlbaranEntrada_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is removed on every resize, so the dialog can only be closed with
        ' btnCerrar, which Bloquear disables during editing.
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        If Not Principal.GetAvailableName("Nuevo Pedido Ent.") Then
            Exit Sub
        End If
        Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        ' Commits any cell still being edited, so Guardar sees the value typed in it.
        dgConceptos.EndEdit()
        dgVencimientos.EndEdit()
        Guardar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    ''' <summary>
    ''' Unlike Nuevo, it does not call Limpiar, so the loaded note stays on screen. Storing
    ''' NAlbaranAnt lets ActualizarCodigoAlbaran keep the number while the series and year stay the
    ''' same.
    ''' </summary>
    Public Sub Modificar()
        Habilitar(True)
        Bloquear(True)
        txtNProveedor.Focus()
        NuevoPedido = False
        ModificarAlbaran = True
        NAlbaranAnt = NAlbaran
    End Sub

    Private Sub Cancelar()
        Habilitar(False)
        Bloquear(False)
        Limpiar()
        ' After a cancelled new note nothing is loaded, so Modify and Print, which Bloquear(False)
        ' just enabled, are turned off again.
        If NuevoPedido Then
            btnModificar.Enabled = False
            btnImprimir.Enabled = False
        End If
    End Sub

End Class
