' Loads and keyboard-drives the order preparation form. On Load it creates a preparation object,
' hides grid columns according to the module and the general configuration, and fills the
' return-reason and series lists. It then builds the preparation from dtPedidos,
' NPreparacionCargar or both, and turns editing on only when there are orders to add. KeyDown maps
' Shift+function keys to the toolbar actions, acting only when the matching button is enabled and
' visible, so shortcuts follow the same state as the buttons. Enter moves focus with SendEnter
' except in txtObservaciones, and KeyPress suppresses the Enter character to match.
Partial Public Class frmDetallePreparacionPedidos
    Inherits System.Windows.Forms.Form

    Private Sub frmDetallePreparacionPedidos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        Dim btnImp As ToolStripButton = Nothing

        ' KeyData carries the modifier flags, so Shift+F2 matches only that exact combination and
        ' a plain F2 falls through.
        Select Case e.KeyData

            Case Keys.Shift + Keys.F2   'Modificar
                btnImp = btnModificar
                If btnImp Is Nothing = False Then
                    ' Checking Enabled and Visible keeps the shortcut from running an action the
                    ' toolbar currently blocks.
                    If btnImp.Enabled = True And btnImp.Visible = True Then
                        Modificar()
                    End If
                End If
            ' While an edit is in progress (btnCancelar enabled) Shift+Escape cancels it.
            ' Otherwise it closes the form, subject to btnCerrar's own state.
            Case Keys.Shift + Keys.Escape
                If btnCancelar.Enabled = True Then
                    btnImp = btnCancelar
                    If btnImp Is Nothing = False Then
                        If btnImp.Enabled = True And btnImp.Visible = True Then
                            Cancelar()
                        End If
                    End If
                Else
                    btnImp = btnCerrar
                    If btnImp Is Nothing = False Then
                        If btnImp.Enabled = True And btnImp.Visible = True Then
                            Close()
                        End If
                    End If
                End If
            Case Keys.Shift + Keys.F3
                btnImp = btnGuardar
                If btnImp Is Nothing = False Then
                    If btnImp.Enabled = True And btnImp.Visible = True Then
                        Guardar()
                    End If
                End If
            Case Keys.Shift + Keys.F4
                btnImp = btnImprimir
                If btnImp Is Nothing = False Then
                    If btnImp.Enabled = True And btnImp.Visible = True Then
                        ' Printing goes through the button's Click handler rather than a direct
                        ' call, so the shortcut runs the same code as a mouse click.
                        btnImprimir.PerformClick()
                    End If
                End If

            Case Keys.Shift + Keys.F5

            Case Keys.Shift + Keys.F7


            Case Keys.Shift + Keys.F8


            Case Keys.Shift + Keys.Delete

            ' Enter is left alone in txtObservaciones. In every other control it advances focus
            ' through SendEnter.
            Case Keys.Enter
                If Me.ActiveControl.Name = "txtObservaciones" Then
                    Exit Sub
                End If
                SendEnter(Me)
            Case Keys.Control + Keys.Alt + Keys.N 'Podemos configurar una combinación de teclas para mostrar series ocultas.

                ' Flips the application-wide flag each time the combination is pressed.
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                ' The series list is rebuilt only for a new preparation (empty
                ' NPreparacionCargar), so a loaded preparation keeps its series list as it is.
                If NPreparacionCargar = "" Then
                    CargarComboSeries()
                End If


        End Select


    End Sub

    Private Sub frmDetallePreparacionPedidos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        ' Marking Enter as handled stops the character from reaching the focused control after
        ' KeyDown has already moved focus. txtObservaciones is again excluded.
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            If Me.ActiveControl.Name = "txtObservaciones" Then
                Exit Sub
            End If
            e.Handled = True
        End If
    End Sub

    Private Sub CargarComboSeries()
        Dim dtb As DataTable = clsPreparacionPedidos.CargarTablaSeries()
        cbSerie.Items.Clear()
        ' The list is cleared first, so repeated calls from the Ctrl+Alt+N shortcut do not pile up
        ' duplicate series.
        For Each dr As DataRow In dtb.Rows
            cbSerie.Items.Add(dr("Serie"))
        Next
        ' Selecting the first entry keeps the combo from being blank when series exist. With no
        ' rows it stays empty and unselected.
        If cbSerie.Items.Count > 0 Then
            cbSerie.SelectedIndex = 0
        End If
    End Sub

    Private Sub CargarCombos()
        Dim dtb As DataTable = clsMotivoDevolucion.CargarTablaMotivosDevolucion()
        Dim dr As DataRow
        ' Items are appended without clearing, and this runs once from Load.
        For Each dr In dtb.Rows
            cMotivoDevolucion.Items.Add(dr("Nombre"))
        Next
        If cMotivoDevolucion.Items.Count > 0 Then
            ' The first reason becomes the column's NullValue, so rows without a reason display
            ' it.
            cMotivoDevolucion.DefaultCellStyle.NullValue = ExtraeCampo(cMotivoDevolucion.Items(0), "", "dd/MM/yy")
        End If
    End Sub

    Private Sub CargaValoresPredeterminados()
        Dim dtsCargaValores As New System.Data.DataSet

        ConsultaSQL("Select * from ConfiguracionGeneral", dtsCargaValores)

        ' Only the first configuration row is read. With no rows, every column keeps its designer
        ' visibility.
        If dtsCargaValores.Tables(0).Rows.Count > 0 Then

            ' Each flag is passed through ExtraeCampo with False as the fallback value before
            ' CBool shows or hides its column.
            If CBool(ExtraeCampo(dtsCargaValores.Tables(0).Rows(0).Item("MostrarReferenciaVentas"), False, "dd/MM/yy")) Then
                cReferencia.Visible = True
            Else
                cReferencia.Visible = False
            End If
            If CBool(ExtraeCampo(dtsCargaValores.Tables(0).Rows(0).Item("MostrarCodBarrasVentas"), False, "dd/MM/yy")) Then
                cCodBarras.Visible = True
            Else
                cCodBarras.Visible = False
            End If
            If CBool(ExtraeCampo(dtsCargaValores.Tables(0).Rows(0).Item("MostrarCodBarras2Ventas"), False, "dd/MM/yy")) Then
                cCodBarras2.Visible = True
            Else
                cCodBarras2.Visible = False
            End If
            If CBool(ExtraeCampo(dtsCargaValores.Tables(0).Rows(0).Item("MostrarReferenciaClienteVentas"), False, "dd/MM/yy")) Then
                cReferenciaCliente.Visible = True
            Else
                cReferenciaCliente.Visible = False
            End If
            If CBool(ExtraeCampo(dtsCargaValores.Tables(0).Rows(0).Item("MostrarCodBarrasClienteVentas"), False, "dd/MM/yy")) Then
                cCodBarrasCliente.Visible = True
            Else
                cCodBarrasCliente.Visible = False
            End If

            If CBool(ExtraeCampo(dtsCargaValores.Tables(0).Rows(0).Item("MostrarReferenciaProveedorVentas"), False, "dd/MM/yy")) Then
                cReferenciaProveedor.Visible = True
            Else
                cReferenciaProveedor.Visible = False
            End If
            If CBool(ExtraeCampo(dtsCargaValores.Tables(0).Rows(0).Item("MostrarCodBarrasProveedorVentas"), False, "dd/MM/yy")) Then
                cCodBarrasProveedor.Visible = True
            Else
                cCodBarrasProveedor.Visible = False
            End If
        End If
    End Sub

    Private Sub frmDetallePreparacionPedidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '--Creamos instancias de clases
        PreparacionPedidos = New clsPreparacionPedidos
        ConfiguracionVersionModulos()
        CargaValoresPredeterminados()
        ' Editing starts disabled and is re-enabled below only when orders were passed in.
        Habilitar(False)
        CargarCombos()
        CargarComboSeries()
        ' With orders and no number, a new preparation is built from them. With orders and a
        ' number, the existing preparation is loaded and the orders are appended. With no orders,
        ' the numbered preparation is loaded and editing stays disabled.
        If dtPedidos.Rows.Count > 0 Then
            If NPreparacionCargar = "" Then
                PreparacionPedidos = New clsPreparacionPedidos(dtPedidos)
                ActualizarDatosControles()
                Habilitar(True)
            Else
                PreparacionPedidos = New clsPreparacionPedidos(NPreparacionCargar)
                PreparacionPedidos.AñadirPedidosPreparacion(dtPedidos)
                ActualizarDatosControles()
                Habilitar(True)
            End If
        Else
            PreparacionPedidos = New clsPreparacionPedidos(NPreparacionCargar)
            ActualizarDatosControles()
            Habilitar(False)
        End If
    End Sub

    Private Sub ConfiguracionVersionModulos()
        ' Modules without size and colour hide those two grid columns.
        If moduloSinTallaColor Then
            cTalla.Visible = False
            cColor.Visible = False
        End If
    End Sub

End Class
