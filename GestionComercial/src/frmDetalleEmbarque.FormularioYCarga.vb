' Prepares the shipment detail form and routes its keyboard shortcuts. On load it first hides
' columns and buttons according to module flags and the ConfiguracionGeneral settings, then resets
' the totals and fills the series, VAT and withholding combos. Only then does it start a new
' record, load an existing one or load one from an order. The key handlers send function keys to
' the matching toolbar actions and stop Enter from reaching controls other than the observations
' box.
Imports System.Data

Partial Public Class frmDetalleEmbarque
  Inherits System.Windows.Forms.Form

#Region "Declaraciones"

#End Region

#Region "Eventos"

  ''' <summary>
  ''' Each shortcut acts only when its button exists and is both enabled and visible, so a key can
  ''' do no more than the toolbar allows at that moment.
  ''' </summary>
  Private Sub frmDetalleEmbarque_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

    Dim btnAux As ToolStripButton = Nothing

    ' Any key pressed with Shift is ignored entirely.
    If e.Shift = True Then Exit Sub

    Select Case e.KeyCode

      Case Keys.F2  ' Nuevo
        btnAux = btnNuevo
        If Not btnAux Is Nothing Then
          If btnAux.Enabled And btnAux.Visible Then
            ' F2 also needs Principal.GetAvailableName to return True for "Nuevo Pedido";
            ' otherwise the key does nothing.
            If Not Principal.GetAvailableName("Nuevo Pedido") Then Exit Sub
            Nuevo()
          End If
        End If
      Case Keys.F3  ' Modificar
        btnAux = btnModificar
        If Not btnAux Is Nothing Then
          If btnAux.Enabled And btnAux.Visible Then Modificar()
        End If
      ' Escape cancels the edit while Cancelar is enabled; otherwise it closes the form if the
      ' close button is usable.
      Case Keys.Escape  ' Cancelar
        If btnCancelar.Enabled Then
          btnAux = btnCancelar
          If Not btnAux Is Nothing Then
            If btnAux.Enabled And btnAux.Visible Then Cancelar(sender, e)
          End If
        Else
          btnAux = btnCerrar
          If Not btnAux Is Nothing Then
            If btnAux.Enabled And btnAux.Visible Then Me.Close()
          End If
        End If

      Case Keys.F4  ' Guardar
        btnAux = btnGuardar
        If Not btnAux Is Nothing Then
          If btnAux.Enabled And btnAux.Visible Then Guardar(sender, e)
        End If

      Case Keys.F5  ' Imprimir
        btnAux = btnImprimir
        If Not btnAux Is Nothing Then
          If btnAux.Enabled And btnAux.Visible Then
          End If
        End If
      Case Keys.F6
      Case Keys.Enter

        ' The observations box keeps Enter for its own input; in any other control SendEnter(Me)
        ' is called.
        If ActiveControl.Name = "txtObservaciones" Then Exit Sub
        SendEnter(Me)

    End Select

  End Sub

  ''' <summary>
  ''' Marking Enter as handled stops the character from reaching the focused control, except in
  ''' txtObservaciones.
  ''' </summary>
  Private Sub frmDetalleEmbarque_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress

    If e.KeyChar = Convert.ToChar(Keys.Enter) Then

      If ActiveControl.Name = "txtObservaciones" Then Exit Sub

      e.Handled = True

    End If

  End Sub

#End Region

#Region "Procedimientos"

  Private Sub CargarCombos()

    'Carga la Combo de Series
    Dim dataSet As New DataSet
    ConsultaSQL("SELECT * FROM SeriesAlbaranesEntrada ORDER BY Serie", dataSet)

    Dim fila As DataRow
    For Each fila In dataSet.Tables(0).Rows
      cbSerie.Items.Add(fila.Item("Serie"))
    Next

    ' "P" is appended after the database series, so the list is never empty and the count check
    ' below always passes.
    cbSerie.Items.Add("P")

    If cbSerie.Items.Count > 0 Then
      cbSerie.SelectedIndex = 0
    End If

    ' Predefinido is sorted descending, so the predefined VAT type comes first and becomes both
    ' the grid column's null display value and the combo's initial choice.
    ConsultaSQL("SELECT * FROM TiposIVA ORDER BY Predefinido DESC, NIVA", dataSet)

    For Each fila In dataSet.Tables(0).Rows
      cTipoIva.Items.Add(fila.Item("Nombre"))
      cbTipoIVA.Items.Add(fila.Item("Nombre"))
    Next

    If cTipoIva.Items.Count > 0 Then
      cTipoIva.DefaultCellStyle.NullValue = cTipoIva.Items(0)
      cbTipoIVA.SelectedIndex = 0
    End If

    ConsultaSQL("SELECT * FROM TiposRetencion ORDER BY NRetencion", dataSet)
    ' "<NINGUNO>" is item 0, so the fallback SelectedIndex = 0 below selects no withholding.
    cbTipoRetencion.Items.Add("<NINGUNO>")
    For Each fila In dataSet.Tables(0).Rows
      cbTipoRetencion.Items.Add(fila.Item("Nombre"))
    Next

    If cbTipoRetencion.Items.Count > 0 Then
      ' When a predefined withholding type exists, its name is written into the combo text instead
      ' of selecting by index.
      ConsultaSQL("SELECT * FROM TiposRetencion WHERE Predefinido=1", dataSet)
      If dataSet.Tables(0).Rows.Count > 0 Then
        cbTipoRetencion.Text = ExtraeCampo(dataSet.Tables(0).Rows(0).Item("Nombre"), "<NINGUNO>", "dd/MM/yy")
      Else
        cbTipoRetencion.SelectedIndex = 0
      End If
    End If

  End Sub

  ''' <summary>
  ''' The checkbox and the working flag IvaXLineaCompras both start from IvaXLineaComprasDef.
  ''' </summary>
  Private Sub CargarConfiguracion()
    chIvaXLinea.Checked = IvaXLineaComprasDef
    IvaXLineaCompras = IvaXLineaComprasDef
  End Sub

  ''' <summary>
  ''' Each Mostrar…Compras field in the first ConfiguracionGeneral row shows or hides one grid
  ''' column, with False passed to ExtraeCampo. If the table is empty, the designer visibility stays
  ''' as it is.
  ''' </summary>
  Private Sub CargaValoresPredeterminados()

    Dim dataSet As New DataSet
    ConsultaSQL("Select * from ConfiguracionGeneral", dataSet)
    If dataSet.Tables(0).Rows.Count > 0 Then

      If ExtraeCampo(dataSet.Tables(0).Rows(0).Item("MostrarReferenciaCompras"), False, "dd/MM/yy") Then
        cReferencia.Visible = True
      Else
        cReferencia.Visible = False
      End If

      If ExtraeCampo(dataSet.Tables(0).Rows(0).Item("MostrarCodBarrasCompras"), False, "dd/MM/yy") Then
        cCodBarras.Visible = True
      Else
        cCodBarras.Visible = False
      End If

      If ExtraeCampo(dataSet.Tables(0).Rows(0).Item("MostrarCodBarras2Compras"), False, "dd/MM/yy") Then
        cCodBarras2.Visible = True
      Else
        cCodBarras2.Visible = False
      End If

      If ExtraeCampo(dataSet.Tables(0).Rows(0).Item("MostrarReferenciaClienteCompras"), False, "dd/MM/yy") Then
        cReferenciaCliente.Visible = True
      Else
        cReferenciaCliente.Visible = False
      End If

      If ExtraeCampo(dataSet.Tables(0).Rows(0).Item("MostrarCodBarrasClienteCompras"), False, "dd/MM/yy") Then
        cCodBarrasCliente.Visible = True
      Else
        cCodBarrasCliente.Visible = False
      End If

      If ExtraeCampo(dataSet.Tables(0).Rows(0).Item("MostrarReferenciaProveedorCompras"), False, "dd/MM/yy") Then
        cReferenciaProveedor.Visible = True
      Else
        cReferenciaProveedor.Visible = False
      End If

      If ExtraeCampo(dataSet.Tables(0).Rows(0).Item("MostrarCodBarrasProveedorCompras"), False, "dd/MM/yy") Then
        cCodBarrasProveedor.Visible = True
      Else
        cCodBarrasProveedor.Visible = False
      End If

    End If

  End Sub

  Private Sub frmDetalleEmbarque_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    ConfiguracionVersionModulos()

    chValorado.Checked = True

    Bloquear(False)
    Habilitar(False)

    CargaValoresPredeterminados()

    CargarConfiguracion()

    DesBloqueo = True
    ' Totals start at zero, written with a comma as the decimal separator.
    lbBase.Text = "0,00"
    lbBase2.Text = "0,00"
    lbImporteIVA.Text = "0,00"
    lbTotal.Text = "0,00"

    CargarCombos()

    If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0

    ' An invoiced record cannot be modified; an archived one also blocks new records but keeps
    ' printing enabled.
    If Facturado Then btnModificar.Enabled = False

    If Archivado Then
      btnModificar.Enabled = False
      btnNuevo.Enabled = False
      btnImprimir.Enabled = True
    End If

    ' Order-sourced records load via CargarPedido. Otherwise an empty NAlbaran starts a new
    ' shipment and any other value loads that shipment.
    If ProcedentePedido = False Then

      If NAlbaran = "" Then
        Nuevo()
      Else
        CargarEmbarque()
      End If
    Else
      CargarPedido()
    End If

  End Sub

  ''' <summary>
  ''' Hides columns and buttons that the active version or modules do not use. The label-print
  ''' button appears only when size/colour is off.
  ''' </summary>
  Private Sub ConfiguracionVersionModulos()

    If VersionAutonomos Then CMedida.Visible = False

    If moduloSinTallaColor Then
      cTalla.Visible = False
      cColor.Visible = False
      btnImprimirEtiq.Visible = True
    Else
      btnImprimirEtiq.Visible = False
    End If

    If Not moduloProduccion Then
      cOrigen.Visible = False
      btnBuscarMateriaPrima.Visible = False
    End If

  End Sub

#End Region

End Class
