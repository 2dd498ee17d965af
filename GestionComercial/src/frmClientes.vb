' Manages creating and editing customer records on the customer form. Nuevo (on demo builds, only
' while fewer than five customers exist) switches the form into edit mode, empties every field and
' fills in a suggested customer number and derived accounting subaccount codes. Modificar switches
' to edit mode but keeps the loaded record. Bloquear sets which toolbar buttons are enabled for
' each mode, and the Modificado flag tells the two modes apart. The advance and bank-norm codes
' are read back from the main accounting code box, so that code must be filled first.
Partial Public Class frmClientes
    Inherits System.Windows.Forms.Form

    Friend WithEvents ColumnHeader68 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader69 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader70 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader71 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel21 As System.Windows.Forms.Panel
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents cCantidadEntrega As System.Windows.Forms.ColumnHeader
    Friend WithEvents cFechaEntrega As System.Windows.Forms.ColumnHeader
    Friend WithEvents cFacturaEntrega As System.Windows.Forms.ColumnHeader
    Friend WithEvents cVencimientoEntrega As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox16 As System.Windows.Forms.GroupBox
    Friend WithEvents ckMensual As System.Windows.Forms.RadioButton
    Friend WithEvents ckQuincenal As System.Windows.Forms.RadioButton
    Friend WithEvents ckSemanal As System.Windows.Forms.RadioButton
    Friend WithEvents PanelArticulo As System.Windows.Forms.Panel
    Friend WithEvents btnBuscarArticulos As System.Windows.Forms.Button
    Friend WithEvents txtRefArticulo As System.Windows.Forms.TextBox
    Friend WithEvents lbNomArticulo As System.Windows.Forms.Label
    Friend WithEvents ckArticulo As System.Windows.Forms.CheckBox
    Friend WithEvents PanelArticuloP As System.Windows.Forms.Panel
    Friend WithEvents btnBuscarArticulosP As System.Windows.Forms.Button
    Friend WithEvents txtRefArticuloP As System.Windows.Forms.TextBox
    Friend WithEvents lbNomArticuloP As System.Windows.Forms.Label
    Friend WithEvents ckArticulo2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCodAdelanto As System.Windows.Forms.TextBox
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents btnRefrescarCuentas As System.Windows.Forms.Button
    Friend WithEvents chAvisoObservacionesPedido As System.Windows.Forms.CheckBox

#Region "Métodos Generales. Núcleo del programa"
    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub
    Private Sub Nuevo()
        ' On demo builds the existing customers are counted before any field is touched, so a
        ' refused attempt leaves the form as it was.
        If versionDemo = True Then
            'Comprobamos la versión
            Dim dsDemo As New DataSet
            ConsultaSQL("Select Count(*) From Clientes", dsDemo)
            If dsDemo.Tables(0).Rows.Count > 0 Then
                ' The count falls back to 0 when the field is empty; with five customers already
                ' stored, the sixth is refused.
                If ExtraeCampo(dsDemo.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy") >= 5 Then
                    MsgBox("En la versión demo no es posible guardar mas de cinco clientes.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If

        ' Limpiar empties txtCodigo and every accounting code box, so the assignments below must
        ' come after it.
        Bloquear(True)
        Habilitar(True)
        Limpiar()

        txtCodigo.Text = AsignarCodigo()
        txtCodigo.ReadOnly = False
        ' The advance and bank-norm codes are derived from txtCodContable.Text rather than from
        ' the customer code, so this line must run before them.
        txtCodContable.Text = AsignarCodigoContable(txtCodigo.Text)
        txtCuentaDev.Text = AsignarCodigoContableDev(txtCodigo.Text)
        txtCodNorma.Text = AsignarCodigoContableNormaBancaria(txtCodigo.Text)
        txtCodAdelanto.Text = AsignarCodigoContableAdelantos(txtCodigo.Text)
        Modificado = False
        txtCodigo.Focus()

        ' The contact and bank-account lists are reloaded with an empty customer code, since the
        ' new customer has not been saved yet.
        CargarContactos("")
        CargarCuentasBancarias("")
    End Sub
    ''' <summary>
    ''' Takes the highest stored NCliente and adds one, zero-padded to six digits: a maximum of 41
    ''' gives "000042". An empty table yields NULL, which falls back to "" and starts numbering at
    ''' "000001". Past 999999 the result simply grows to seven digits.
    ''' </summary>
    Private Function AsignarCodigo() As String
        'Saco el mayor código y le asigno el siguiente
        Dim ds As New DataSet
        ConsultaSQL("SELECT MAX(NCliente) as Maximo FROM Clientes", ds)
        If ExtraeCampo(ds.Tables(0).Rows(0).Item(0), "", "dd/MM/yy") = "" Then
            Return "000001"
        Else
            Return Format(ExtraeCampo(ds.Tables(0).Rows(0).Item(0), "", "dd/MM/yy") + 1, "000000")
        End If
    End Function
    ''' <summary>
    ''' Reads digit length and assignment mode from the first subcuentas row; without one, no code
    ''' is suggested. Mode 0 copies the customer number: with 9 digits, "000042" becomes
    ''' "430000042", and a customer number longer than digits minus three loses its leftmost
    ''' characters. Any other mode numbers the subaccounts sequentially from the highest existing
    ''' one.
    ''' </summary>
    Private Function AsignarCodigoContable(ByVal CodigoCliente As String) As String
        Dim ds As New DataSet
        ConsultaSQL("SELECT digitos,TipoAsignacionSubcuentaCliente FROM subcuentas", ds)
        If ds.Tables(0).Rows.Count = 0 Then
            Return ""
        End If

        If ExtraeCampo(ds.Tables(0).Rows(0).Item("TipoAsignacionSubcuentaCliente"), 0, "dd/MM/yy") = 0 Then
            Dim digitos As Integer
            digitos = ds.Tables(0).Rows(0).Item("digitos")
            ' The three characters of the "430" prefix are subtracted so the full code is exactly
            ' digits characters long.
            CodigoCliente = Microsoft.VisualBasic.Right(CodigoCliente.PadLeft(digitos - 3, "0"c), digitos - 3)
            Return "430" & CodigoCliente
        Else
            Dim digitos As Integer
            digitos = ds.Tables(0).Rows(0).Item("digitos")
            Dim SumaDigitosObtener As Integer
            ' The numeric slice read from existing codes is capped at six characters.
            If digitos - 3 >= 6 Then
                SumaDigitosObtener = 6
            Else
                SumaDigitosObtener = digitos - 3
            End If
            ' Example with 10 digits: the last six characters of each CodContable are compared, a
            ' maximum of 125 gives "126", padded to seven, so "4300000126".
            ConsultaSQL("SELECT MAX(cAST(RIGHT(CodContable," & SumaDigitosObtener & ") AS Integer)) AS Maximo FROM Clientes", ds)
            If ExtraeCampo(ds.Tables(0).Rows(0).Item("Maximo"), 0, "dd/MM/yy") = 0 Then
                Return "430" & ("1").PadLeft(digitos - 3, "0"c)
            Else
                Return "430" & CStr(ExtraeCampo(ds.Tables(0).Rows(0).Item("Maximo"), "", "dd/MM/yy") + 1).PadLeft(digitos - 3, "0"c)
            End If
        End If

    End Function

    ''' <summary>
    ''' Replaces the three-character prefix of the main accounting code with "431": "430000042"
    ''' becomes "431000042". The parameter is not used. Nothing is returned when the main code is
    ''' shorter than the configured digit length.
    ''' </summary>
    Private Function AsignarCodigoContableAdelantos(ByVal CodigoCliente As String) As String
        Dim ds As New DataSet
        ConsultaSQL("SELECT digitos,TipoAsignacionSubcuentaCliente FROM subcuentas", ds)
        If ds.Tables(0).Rows.Count = 0 Then
            Return ""
        End If
        Dim digitos As Integer
        digitos = ds.Tables(0).Rows(0).Item("digitos")
        If txtCodContable.Text.Length >= digitos Then
            Return "431" & Microsoft.VisualBasic.Right(txtCodContable.Text, txtCodContable.Text.Length - 3)
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Replaces the first four characters of the main accounting code with "4311": "430000042"
    ''' becomes "431100042". As with advances, the result is Nothing if the main code is too short.
    ''' </summary>
    Private Function AsignarCodigoContableNormaBancaria(ByVal CodigoCliente As String) As String
        Dim ds As New DataSet
        ConsultaSQL("SELECT digitos,TipoAsignacionSubcuentaCliente FROM subcuentas", ds)
        If ds.Tables(0).Rows.Count = 0 Then
            Return ""
        End If
        Dim digitos As Integer
        digitos = ds.Tables(0).Rows(0).Item("digitos")
        If txtCodContable.Text.Length >= digitos Then
            Return "4311" & Microsoft.VisualBasic.Right(txtCodContable.Text, txtCodContable.Text.Length - 4)
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' Always returns an empty string, so the returns account starts blank for new customers.
    ''' </summary>
    Private Function AsignarCodigoContableDev(ByVal CodigoCliente As String) As String
        Return ""
    End Function
    ''' <summary>
    ''' True means editing: only Guardar and Cancelar stay enabled. Cerrar is disabled as well, so
    ''' the form cannot be closed through its button halfway through an edit.
    ''' </summary>
    Private Sub Bloquear(ByVal activo As Boolean)
        btnNuevo.Enabled = Not (activo)
        btnModificar.Enabled = Not (activo)
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not (activo)
        btnBuscar.Enabled = Not (activo)
        btnEliminar.Enabled = Not (activo)
    End Sub
    ''' <summary>
    ''' Every combo box is reset with SelectedIndex = 0, which requires each one to hold at least
    ''' one item. Discount fields go back to "0", while risk figures and linked tariff, group and
    ''' payment labels are emptied or set to "&lt;NINGUNA&gt;".
    ''' </summary>
    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtNombre.Text = ""
        txtNombreComercial.Text = ""
        cbTipoCliente.Text = ""
        lbNCliente.Text = ""
        lbCliente.Text = ""
        lbNCliente.BackColor = Color.LightYellow
        lbCliente.BackColor = Color.LightYellow
        txtNIF.Text = ""
        txtGLN.Text = ""
        txtDireccion.Text = ""
        cbPoblacion.SelectedIndex = 0
        cbPais.SelectedIndex = 0
        cbProvincia.SelectedIndex = 0
        txtCodPostal.Text = ""
        txtTelefono.Text = ""
        txtTelefono2.Text = ""
        txtFax.Text = ""
        txtEMail.Text = ""
        txtWeb.Text = ""
        txtNIF.Text = ""
        txtDtoProntoPago.Text = 0
        txtCodContable.Text = ""
        txtCuentaDev.Text = ""
        txtCodAdelanto.Text = ""
        txtCodNorma.Text = ""
        cbTipoIVA.SelectedIndex = 0
        cbRetencion.SelectedIndex = 0
        ' The leave date is reset to today but unchecked, so a new customer starts with no leave
        ' date.
        dtFechaAlta.Value = Date.Today
        dtFechaBaja.Value = Date.Today
        dtFechaBaja.Checked = False
        chAlbValorado.Checked = False
        chPedidosValorados.Checked = False
        cbFormaPago.SelectedIndex = 0
        lbNFPago.Text = ""
        lbFPago.Text = "<NINGUNA>"
        txtCodNorma.Text = ""
        txtDiaPago1.Text = ""
        txtDiaPago2.Text = ""
        txtDiaPago3.Text = ""
        cbMesNoPago.SelectedIndex = 0
        rbVencimientoFechaFactura.Checked = True
        txtObservaciones.Text = ""
        ListaDirecciones.Items.Clear()
        ListaContactos.Items.Clear()
        TablaCuentas.Items.Clear()
        Me.lbRefTarifa.Tag = ""
        Me.lbRefTarifa.Text = ""
        Me.lbTarifa.Text = "<NINGUNA>"
        Me.lbDivisaTarifa.Text = ""
        lbRefGrupoTarifa.Tag = ""
        lbRefGrupoTarifa.Text = ""
        lbGrupoTarifa.Text = "<NINGUNA>"
        lbDivisaGrupoTarifa.Text = ""
        cbRepresentante.SelectedIndex = 0
        cbRepresentante2.SelectedIndex = 0
        cbDiseño.SelectedIndex = 0
        txtDto.Text = "0"
        Me.txtDto2.Text = "0"
        txtPorcB.Text = 0
        txtRiesgoMaximo.Text = ""
        lbRiesgoSuperado.Visible = False
        lbRiesgoPedidos.Text = ""
        lbRiesgoAlbaranes.Text = ""
        lbRiesgoFacturas.Text = ""
        lbTotalRiesgo.Text = ""
        lbRiesgoMaximo.Text = ""
        lbTotalDisponible.Text = ""
        lbTotalExcedido.Text = ""

        ckAlbaranesArchivados.Checked = False
        ckAlbaranesFacturados.Checked = False
        ckAlbaranesFechas.Checked = False
        TablaAlbaranes.Items.Clear()
        ckPedidosArchivados.Checked = False
        ckPedidosServidos.Checked = False
        ckPedidosFechas.Checked = False
        TablaPedidos.Items.Clear()
        ckFacturasArchivadas.Checked = False
        ckFacturasFechas.Checked = False
        TablaFacturas.Items.Clear()

        ' The observations tab is reset generically first, and then the print and copy flags are
        ' switched on as defaults for a fresh record.
        InicializarControles(tpObservacionesDocumentos)
        chImprimirObservacionesPresupuesto.Checked = True
        chImprimirObservacionesPedido.Checked = True
        chImprimirObservacionesAlbaran.Checked = True
        chImprimirObservacionesFactura.Checked = True
        chCopiarObservacionesAlPedido.Checked = True
        chCopiarObservacionesAlAlbaran.Checked = True
        chCopiarObservacionesALaFactura.Checked = True

        ' All three frequency options are cleared, leaving none selected until the user picks one.
        ckSemanal.Checked = False
        ckQuincenal.Checked = False
        ckMensual.Checked = False
    End Sub
    Private Sub btnModificar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub
    ''' <summary>
    ''' Unlike Nuevo, no field is cleared and no code is reassigned. The customer code is made
    ''' read-only so the key of the loaded record cannot change during an edit.
    ''' </summary>
    Private Sub Modificar()
        Bloquear(True)
        Habilitar(True)
        Modificado = True
        txtCodigo.ReadOnly = True

        txtNIF.Focus()
    End Sub
    ''' <summary>
    ''' Saving is triggered by the button here.
    ''' </summary>
    Private Sub btnGuardar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub
#End Region


End Class
