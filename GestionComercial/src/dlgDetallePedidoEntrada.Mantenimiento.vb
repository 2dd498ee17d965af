' Supplier order dialog logic that fills supplier data from a typed code, switches the form
' between browsing and editing, works out the displayed order code, clears the form and routes the
' toolbar buttons. Nuevo and Modificar both call Habilitar(True) and Bloquear(True), while
' Cancelar calls them with False and then clears the form. The forms share state in NPedido,
' NPedidoAnt and the NuevoPedido/ModificarPedido flags. Nuevo clears the form before
' ActualizarCodigoPedido runs, so NPedidoAnt is empty at that point and a new code is always
' requested.
Imports TextBoxConFormatoVB

Partial Public Class dlgDetallePedidoEntrada
    Inherits System.Windows.Forms.Form

#Region "Mantenimiento"

    ''' <summary>
    ''' Nothing happens when the supplier box is empty. The entered text is matched against the
    ''' whole NProveedor, then padded with zeros to six digits, then against the end of NProveedor,
    ''' where only a single match counts; the box is then overwritten with that row's full code.
    ''' </summary>
    Private Sub CargarDatosProveedor()
        Dim DatosProveedor As New DataSet 'Cremoe un nuevo objeto DataSet
        Dim ds As New DataSet

        If txtNProveedor.Text <> "" Then
            Dim SQLProveedor As String = "SELECT NProveedor as Codigo,Proveedores.NRetencion, Proveedores.Nombre, TiposIVA.Nombre AS NombreIVA, FormasPago.Descripcion as FormaPago, FormasPago.CPago,Proveedores.FPago " & _
                        " FROM Proveedores LEFT OUTER JOIN FormasPago ON Proveedores.CPago = FormasPago.CPago" & _
                        " LEFT OUTER JOIN TiposIVA ON Proveedores.NIVA = TiposIVA.NIVA " & _
                        " WHERE NProveedor "
            ' Doubling single quotes lets the text sit inside the quoted SQL literal. For example,
            ' typing 42 tries = '42', then = '000042', then LIKE '%42'.
            Dim CodigoBuscado As String = Replace(Trim(txtNProveedor.Text), "'", "''")
            ConsultaSQL(SQLProveedor & "= '" & CodigoBuscado & "'", DatosProveedor)
            ' PadLeft only adds zeros when the text is shorter than six characters, so a code of
            ' seven or more characters is searched unchanged a second time.
            If DatosProveedor.Tables(0).Rows.Count = 0 Then ConsultaSQL(SQLProveedor & "= '" & CodigoBuscado.PadLeft(6, "0"c) & "'", DatosProveedor)
            ' The suffix search can return several rows, for example 0042 and 1042 for 42. The
            ' result of this last query alone decides whether a supplier is loaded.
            If DatosProveedor.Tables(0).Rows.Count = 0 Then ConsultaSQL(SQLProveedor & "LIKE '%" & CodigoBuscado & "'", DatosProveedor)

            If DatosProveedor.Tables(0).Rows.Count = 1 Then
                'Obtiene datos del proveedor
                txtNProveedor.Text = ExtraeCampo(DatosProveedor.Tables(0).Rows(0)("Codigo"), "", "dd/MM/yy")
                lblNombre.Text = ExtraeCampo(DatosProveedor.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
                cbTipoIVA.Text = ExtraeCampo(DatosProveedor.Tables(0).Rows(0)("NombreIVA"), "<NINGUNO>", "dd/MM/yy")
                cbTipoRetencion.Text = ExtraeNombreRetencion(ExtraeCampo(DatosProveedor.Tables(0).Rows(0)("NRetencion"), "", "dd/MM/yy"))
                ' The stored FPago value is used directly as the combo index. Index 1 is the case
                ' that shows the payment-method code and description fields below.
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
                ' A supplier with no IVA type takes the first TiposIVA row flagged Predefinido=1.
                ' If no such row exists, the box stays on <NINGUNO>.
                If cbTipoIVA.Text = "<NINGUNO>" Then
                    ConsultaSQL("SELECT * FROM TiposIVA WHERE Predefinido=1", ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        cbTipoIVA.Text = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "<NINGUNO>", "dd/MM/yy")
                    End If
                End If
                ' Due dates are regenerated only after a supplier has been resolved and its
                ' payment and IVA fields are filled.
                GenerarVencimientos()
                cbSerie.Focus()

                'Si el proveedor es de tipo de materia prima cambiamos el origen de las líneas
                'del pedido a "Materia prima"
                If clsProveedor.ProveedorMateriasPrimas(txtNProveedor.Text) Then
                    cbOrigenDefecto.SelectedIndex = 1
                Else
                    cbOrigenDefecto.SelectedIndex = 0
                End If
            Else
                'Si no encuentra el Proveedor probablemente sea porque debe de crearlo
                lblNombre.Text = ""
                ' Only the name is cleared. IVA, retention and payment fields keep whatever values
                ' they had before.
                txtNProveedor.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toggles the toolbar as a pair of groups. Save and Cancel are on only while editing, and New,
    ''' Modify, Print and Close are on only while not editing.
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
    ''' In browse mode the grid selects whole rows. In edit mode it switches to row-header selection
    ''' so cells can be edited.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        If activo Then
            dgConceptos.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        Else
            dgConceptos.SelectionMode = DataGridViewSelectionMode.FullRowSelect     'Para que se seleccione toda la fila y se vea al hacer click en la cabecera
        End If
        GroupBox2.Enabled = activo
        gbDatosPedido.Enabled = activo
        GroupBox4.Enabled = activo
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

    Private Sub ActualizarCodigoPedido()
        ' The first three characters of NPedidoAnt are treated as the series plus the two-digit
        ' year. With series A and year digits 09, an earlier order A09007 keeps lbCodigo as 09007.
        ' Any other prefix asks AsignarCodigo for a new code and drops its first character.
        If NPedidoAnt = "" Or (cbSerie.Text & dtFecha.Value.ToString("yy")) <> Mid(NPedidoAnt, 1, 3) Then
            lbCodigo.Text = Mid(clsPedidoEntrada.AsignarCodigo(cbSerie.Text, dtFecha.Value), 2)
        Else
            If (cbSerie.Text & dtFecha.Value.ToString("yy")) = Mid(NPedidoAnt, 1, 3) Then
                lbCodigo.Text = Mid(NPedidoAnt, 2)
            End If
        End If

    End Sub

    Private Sub Limpiar()
        txtNProveedor.Text = ""
        lblNombre.Text = ""
        lbCodigo.Text = ""
        dtFecha.Value = Now.Date
        dtFechaEntrega.Value = Now.Date
        dtFechaEmbarque.Value = Now.Date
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
        ' Emptying NPedidoAnt makes the next ActualizarCodigoPedido call request a fresh code.
        NPedidoAnt = ""
        cbOrigenDefecto.SelectedIndex = 0
        'Vaciar Dataset de vencimientos
        Vencim.Vencimientos.Clear()
        Vencim.Vencimientos.Rows.Clear()
        dgVencimientos.Rows.Clear()
        'Limpiamos importes
        Importe = 0
        ImporteTotal = 0
    End Sub
    Private Sub Nuevo()
        If versionDemo Then
            Dim fichero As New DataSet
            ConsultaSQL("Select Count(*) From PedidosEntrada", fichero)
            If fichero.Tables(0).Rows.Count > 0 Then
                ' In demo mode, creation stops once five or more orders exist in PedidosEntrada.
                If ExtraeCampo(fichero.Tables(0).Rows(0)(0), 0, "dd/MM/yy") >= 5 Then
                    MsgBox("En la versión demo no es posible crear mas de cinco pedidos a proveedor.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        Habilitar(True)
        Bloquear(True)
        ' Clearing runs after the controls are enabled and before the code is computed, which
        ' resets NPedidoAnt first.
        Limpiar()
        txtNProveedor.Focus()
        lbEstado.Text = "PENDIENTE"
        lbEstado.BackColor = Color.FromArgb(254, 61, 61)
        ActualizarCodigoPedido()
        ' lbCodigo holds the code without its series character, so the series is put back to form
        ' the full order number.
        NPedido = cbSerie.Text & lbCodigo.Text
        cbSerie.Enabled = True
        ModificarPedido = False
        NuevoPedido = True
    End Sub
#End Region

#Region "Botonera"

    Private Sub dlgDetallePedidoEntrada_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The window's control box is hidden again on every resize.
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub
    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        ' Committing any cell still being edited makes the value typed last reach the grid rows
        ' before Guardar reads them.
        dgConceptos.EndEdit()
        dgVencimientos.EndEdit()
        Guardar()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub
    Sub Modificar()
        Habilitar(True)
        Bloquear(True)
        txtNProveedor.Focus()
        NuevoPedido = False
        ModificarPedido = True

        ' Remembering the current number lets ActualizarCodigoPedido keep it while the series and
        ' year stay unchanged.
        NPedidoAnt = NPedido
    End Sub
    Private Sub Cancelar()
        Habilitar(False)
        Bloquear(False)
        Limpiar()

        ' After a new order is cancelled the form is empty, so Modify and Print are turned off
        ' even though Bloquear(False) had just enabled them.
        If NuevoPedido = True Then
            btnModificar.Enabled = False
            btnImprimir.Enabled = False
        End If
    End Sub

#End Region

End Class
