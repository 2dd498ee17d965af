' Manages the supplier form's records and toolbar modes. It can load one supplier from the
' database into the form's fields, clear the form for a new supplier, generate that supplier's
' codes and switch the buttons between browse and edit modes. It also fills the withholding combo
' and lists the supplier's purchase orders with their sums. Nuevo and Modificar both use Bloquear
' and Habilitar to enter edit mode, and set the shared Modificado flag to False for a new record
' and True for an existing one. CargarProveedor and GeneraTablaPedidos both work on the code in
' txtCodigo, so a supplier must be loaded before its orders are listed.
Partial Public Class frmProveedores
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts a "&lt;NINGUNO&gt;" placeholder at index 0, then adds the names in the order the query
    ''' returns them. Limpiar later resets this combo to index 0, so the placeholder stands for "no
    ''' withholding".
    ''' </summary>
    Private Sub CargarComboRetencion()

        Dim objRow As DataRow
        Dim dsDatos As DataSet

        dsDatos = New DataSet
        cbTipoRetencion.Items.Clear()
        cbTipoRetencion.Items.Add("<NINGUNO>")
        ConsultaSQL("SELECT Nombre FROM TiposRetencion", dsDatos)

        For Each objRow In dsDatos.Tables(0).Rows
            cbTipoRetencion.Items.Add(ExtraeCampo(objRow.Item("Nombre"), "", "dd/MM/yy"))
        Next

        cbTipoRetencion.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Sets ControlBox to False on every resize of the form.
    ''' </summary>
    Private Sub frmProveedores_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ControlBox = False
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub


    ''' <summary>
    ''' Makes a blank supplier record ready for entry. In demo mode, the count of existing suppliers
    ''' is checked first. With 5 suppliers the count is 5, so the message is shown and the method
    ''' exits before any field or button changes.
    ''' </summary>
    Private Sub Nuevo()

        Dim dsDatos As DataSet

        If versionDemo Then
            dsDatos = New DataSet
            ConsultaSQL("Select Count(*) From Proveedores", dsDatos)
            ' If the count query returns no row, the demo limit is not checked.
            If dsDatos.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(dsDatos.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy") >= 5 Then
                    MsgBox("En la versión demo no es posible crear mas de cinco proveedores.", vbInformation)
                    Exit Sub
                End If
            End If
        End If

        Bloquear(True)
        Habilitar(True)
        ' Limpiar must run before the codes are assigned because it empties txtCodigo. The
        ' accounting code is built from the new supplier code, so it has to be assigned after it.
        Limpiar()
        txtCodigo.Text = AsignarCodigo()
        txtCodContable.Text = AsignarCodigoContable(txtCodigo.Text)
        ' False marks the pending save as an insert; Modificar sets True for an edit.
        Modificado = False
        txtCodigo.Focus()

        CargarContactos("")

    End Sub

    ''' <summary>
    ''' Builds the accounting code from "400" plus the supplier code, left-padded with zeros to
    ''' digitos minus 3 characters. Only the first row of subcuentas is read. For example, with
    ''' digitos 10 and code "000012", the code is padded to "0000012" and the result is
    ''' "4000000012". A code already longer than the width is kept as is. A digitos value below 3
    ''' gives PadLeft a negative width, which throws. With no subcuentas rows the result is an empty
    ''' string.
    ''' </summary>
    Private Function AsignarCodigoContable(ByVal CodigoProveedor As String) As String

        Dim dsDatos As DataSet
        Dim Maximo As Integer

        dsDatos = New DataSet
        ConsultaSQL("SELECT digitos AS Maximo FROM subcuentas", dsDatos)

        If dsDatos.Tables(0).Rows.Count > 0 Then
            Maximo = dsDatos.Tables(0).Rows(0).Item(0)
            CodigoProveedor = CodigoProveedor.PadLeft(Maximo - 3, "0"c)
            Return "400" & CodigoProveedor
        End If

        Return ""

    End Function

    ''' <summary>
    ''' Takes the highest NProveedor and adds one, formatted to six digits. For example, a maximum
    ''' of "000041" becomes 42 and then "000042". When ExtraeCampo turns the maximum into an empty
    ''' string, as for an empty table, the code starts at "000001".
    ''' </summary>
    Private Function AsignarCodigo() As String

        Dim dsCodigo As DataSet

        dsCodigo = New DataSet
        ConsultaSQL("SELECT MAX(NProveedor) as Maximo FROM Proveedores", dsCodigo)

        If ExtraeCampo(dsCodigo.Tables(0).Rows(0).Item(0), "", "dd/MM/yy") = "" Then
            Return "000001"
        Else
            Return Format(ExtraeCampo(dsCodigo.Tables(0).Rows(0).Item(0), "", "dd/MM/yy") + 1, "000000")
        End If

    End Function

    ''' <summary>
    ''' Fills every field from one supplier row. Single quotes in the code are doubled to keep the
    ''' SQL literal intact. The LEFT OUTER JOINs still return the supplier when it has no bank
    ''' entity or payment method; the FormaPago and CtaBancaria aliases carry those names. If no row
    ''' matches, the form is left as it was and the timers are not started.
    ''' </summary>
    Private Sub CargarProveedor(ByVal NProveedor As String)

        Dim dsProveedor As DataSet

        dsProveedor = New DataSet
        ConsultaSQL("SELECT *, FormasPago.Descripcion AS FormaPago, Entidades.Nombre AS CtaBancaria " & _
                             " FROM Proveedores LEFT OUTER JOIN Entidades ON Proveedores.CuentaBancaria = Entidades.Codigo " & _
                             "LEFT OUTER JOIN FormasPago ON Proveedores.CPago = FormasPago.CPago" & _
                             " WHERE NProveedor='" & Replace(NProveedor, "'", "''") & "'", dsProveedor)

        If dsProveedor.Tables(0).Rows.Count > 0 Then
            txtCodigo.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("NProveedor"), "", "dd/MM/yy")
            txtNombre.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            ' The code and the name are shown twice, in the edit boxes and in the header labels.
            lbNProveedor.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("NProveedor"), "", "dd/MM/yy")
            lbProveedor.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            txtCodContable.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("CodContable"), "", "dd/MM/yy")
            txtDireccion.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("Direccion"), "", "dd/MM/yy")
            txtCPostal.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("CPostal"), "", "dd/MM/yy")
            txtPoblacion.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("Poblacion"), "", "dd/MM/yy")
            txtProvincia.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("Provincia"), "", "dd/MM/yy")
            txtPais.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("Pais"), "", "dd/MM/yy")
            txtTelefono.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("Telefono"), "", "dd/MM/yy")
            txtTelefono2.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("Telefono2"), "", "dd/MM/yy")
            txtFax.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("Fax"), "", "dd/MM/yy")
            txtEMail.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("EMail"), "", "dd/MM/yy")
            cbTipoGasto.Text = ExtraeNombreGasto(ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("NGasto"), "", "dd/MM/yy"))
            txtWeb.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("Web"), "", "dd/MM/yy")
            txtNIF.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("CIF"), "", "dd/MM/yy")
            ' A missing registration date shows as today.
            dtFechaAlta.Value = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("FechaAlta"), Date.Today, "dd/MM/yy")
            cbTipoIVA.Text = ExtraeNombreIVA(ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("NIVA"), "", "dd/MM/yy"))
            cbTipoOperacion.SelectedValue = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("NTipoOperacion"), 0, "dd/MM/yy")
            cbTipoRetencion.Text = ExtraeNombreRetencion(ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("NRetencion"), "", "dd/MM/yy"))
            txtObservaciones.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("Observaciones"), "", "dd/MM/yy")
            txtObservacionesAlbaranes.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("ObservacionesAlb"), "", "dd/MM/yy")
            txtObservacionesFacturas.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("ObservacionesFact"), "", "dd/MM/yy")
            chMostrarObservacionesAlbaranes.Checked = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("MostrarObservacionesAlb"), False, "dd/MM/yy")
            chMostrarObservacionesFacturas.Checked = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("MostrarObservacionesFact"), False, "dd/MM/yy")
            ' FPago is stored as a position in cbFormaPago, so the combo's item order must match
            ' the stored numbers.
            cbFormaPago.SelectedIndex = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("FPago"), 0, "dd/MM/yy")
            lbNFPago.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("CPago"), "", "dd/MM/yy")
            lbFPago.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("FormaPago"), "", "dd/MM/yy")
            txtDiaPago1.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("DiaPago1"), "", "dd/MM/yy")
            txtDiaPago2.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("DiaPago2"), "", "dd/MM/yy")
            txtDiaPago3.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("DiaPago3"), "", "dd/MM/yy")
            cbMesNoPago.SelectedIndex = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("MesNoPago"), 0, "dd/MM/yy")
            ' A supplier with no matching bank entity shows the "<NINGUNO>" entry.
            cbCuentas.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("CtaBancaria"), "<NINGUNO>", "dd/MM/yy")
            txtGLN.Text = ExtraeCampo(dsProveedor.Tables(0).Rows(0).Item("GLN_EDI"), "", "dd/MM/yy")

            'Segun el proveedor puedo saber si es necesario mostrar materias primas en sus formularios
            If moduloProduccion Then
                If clsProveedor.ProveedorMateriasPrimas(txtCodigo.Text) Then
                    cbOrigenCompras.SelectedIndex = 1
                    cbOrigenArticulos.SelectedIndex = 1
                Else
                    cbOrigenCompras.SelectedIndex = 0
                    cbOrigenArticulos.SelectedIndex = 0
                End If
            Else
                cbOrigenCompras.SelectedIndex = 0
                cbOrigenArticulos.SelectedIndex = 0
            End If

            ' The purchases and items timers are started only after all fields, including the
            ' origin combos, have been set.
            IniciaTimer(tmrCompras)
            IniciaTimer(tmrArticulos)
        End If

    End Sub

    ''' <summary>
    ''' Lists the current supplier's orders and sums their base and total amounts. Each optional
    ''' filter adds an " AND ..." clause after the NProveedor condition.
    ''' </summary>
    Private Sub GeneraTablaPedidos()

        Dim dsPedidos As DataSet
        Dim objPedido As DataRow
        Dim sqlAux As String
        Dim nBase As Double
        Dim nTotal As Double

        Dim Pedido As ListViewItem

        sqlAux = ""

        If ckPedidosFechas.Checked Then
            ' Dates are sent as dd/MM/yyyy string literals, so the database must read that format
            ' for the range to work.
            sqlAux = sqlAux & " AND (FechaPedido BETWEEN '" & dtInicioPedidos.Value.ToString("dd/MM/yyyy") & "' AND '" & dtFinPedidos.Value.ToString("dd/MM/yyyy") & "')"
        End If

        If Not ckPedidosServidos.Checked Then
            ' Served orders show only when their checkbox is ticked.
            sqlAux = sqlAux & " AND Estado <> 'SERVIDO'"
        End If

        If Not ckPedidosArchivados.Checked Then
            ' isnull counts a NULL Archivado as not archived.
            sqlAux = sqlAux & " AND isnull(Archivado,'0') = '0'"
        End If

        dsPedidos = New DataSet
        nBase = 0
        nTotal = 0

        ' BeginUpdate and EndUpdate stop the list from redrawing on every added row.
        TablaPedidos.BeginUpdate()
        TablaPedidos.Items.Clear()

        ConsultaSQL("SELECT * FROM PedidosEntrada WHERE NProveedor='" & Replace(txtCodigo.Text, "'", "''") & "' " & sqlAux & " ORDER BY NPedido", dsPedidos)

        If dsPedidos.Tables(0).Rows.Count > 0 Then
            For Each objPedido In dsPedidos.Tables(0).Rows
                Pedido = TablaPedidos.Items.Add(ExtraeCampo(objPedido.Item("NPedido"), "", "dd/MM/yy"))
                Pedido.SubItems.Add(ExtraeCampo(objPedido.Item("FechaPedido"), "", "dd/MM/yy"))
                Pedido.SubItems.Add(Format(ExtraeCampo(objPedido.Item("BaseImponible"), 0, "dd/MM/yy"), "0.00"))
                Pedido.SubItems.Add(Format(ExtraeCampo(objPedido.Item("Total"), 0, "dd/MM/yy"), "0.00"))
                Pedido.SubItems.Add(ExtraeCampo(objPedido.Item("Estado"), "", "dd/MM/yy"))
                Pedido = Nothing
                ' The sums use the same fields as the rows. For example, bases of 100 and 50.5
                ' give "150.50".
                nBase = nBase + ExtraeCampo(objPedido.Item("BaseImponible"), 0, "dd/MM/yy")
                nTotal = nTotal + ExtraeCampo(objPedido.Item("Total"), 0, "dd/MM/yy")
            Next
        End If

        ' With no matching orders both labels show "0.00".
        lbPedidosBaseImp.Text = nBase.ToString("0.00")
        lbPedidosTotal.Text = nTotal.ToString("0.00")

        TablaPedidos.EndUpdate()

    End Sub


    ''' <summary>
    ''' True is edit mode: only Guardar and Cancelar are enabled. False turns those two off and
    ''' turns the browse buttons back on.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)

        btnNuevo.Enabled = Not activo
        btnModificar.Enabled = Not activo
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
        btnBuscar.Enabled = Not activo
        btnImprimir.Enabled = Not activo
        btnEliminar.Enabled = Not activo

    End Sub

    ''' <summary>
    ''' Sets every combo to index 0, so each must already hold at least one item or the assignment
    ''' throws. The two grids are detached and given new empty tables, so no rows from the previous
    ''' supplier remain.
    ''' </summary>
    Private Sub Limpiar()

        txtCodigo.Text = ""
        txtNombre.Text = ""
        lbNProveedor.Text = ""
        lbProveedor.Text = ""
        txtNIF.Text = ""
        txtDireccion.Text = ""
        txtCPostal.Text = ""
        txtPoblacion.Text = ""
        txtProvincia.Text = ""
        txtPais.Text = ""
        cbTipoGasto.SelectedIndex = 0
        txtTelefono.Text = ""
        txtTelefono2.Text = ""
        txtFax.Text = ""
        txtEMail.Text = ""
        txtNIF.Text = ""
        txtCodContable.Text = ""
        txtObservaciones.Text = ""
        cbTipoOperacion.SelectedIndex = 0
        txtWeb.Text = ""
        txtObservacionesAlbaranes.Text = ""
        txtObservacionesFacturas.Text = ""
        cbTipoIVA.SelectedIndex = 0
        cbTipoRetencion.SelectedIndex = 0
        chMostrarObservacionesAlbaranes.Checked = False
        chMostrarObservacionesFacturas.Checked = False
        dtFechaAlta.Value = Date.Today
        cbFormaPago.SelectedIndex = 0
        lbNFPago.Text = ""
        lbFPago.Text = ""
        txtGLN.Text = ""
        txtDiaPago1.Text = ""
        txtDiaPago2.Text = ""
        txtDiaPago3.Text = ""
        cbMesNoPago.SelectedIndex = 0
        cbCuentas.SelectedIndex = 0

        dgCompras.DataSource = Nothing
        dtCompras = New DataTable

        dgArticulos.DataSource = Nothing
        dtArticulos = New DataTable

    End Sub

    ''' <summary>
    ''' Unlike Nuevo, keeps the loaded values and makes the code read-only, so the record's key
    ''' cannot change during the edit.
    ''' </summary>
    Private Sub Modificar()

        Bloquear(True)
        Habilitar(True)
        Modificado = True
        txtCodigo.ReadOnly = True
        txtNIF.Focus()

    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

End Class
