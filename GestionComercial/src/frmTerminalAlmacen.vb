''' <summary>
''' Serves as the warehouse terminal's menu screen: each button builds a new task form or dialog and
''' passes it, with a title, to Principal.AbrirForm, which opens it. On load the form hides
''' Principal's SplitContainer1 panel, and on close it shows the panel again, so those two handlers
''' must stay paired.
''' </summary>
Public Class frmTerminalAlmacen

    ''' <summary>
    ''' btnAbrirPanel is clicked only while SplitContainer1 is hidden, which restores the panel that
    ''' Load collapsed; if the panel is already visible, no click is sent, so it is not toggled
    ''' away.
    ''' </summary>
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        If Not Principal.SplitContainer1.Visible Then
            Principal.btnAbrirPanel.PerformClick()
        End If
        Me.Close()
    End Sub

    Private Sub frmTerminalAlmacen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Principal.SplitContainer1.Visible Then
            Principal.btnAbrirPanel.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' The control box is switched off again on every resize, so the title bar offers no close
    ''' button and closing goes through btnCerrar, which restores the panel.
    ''' </summary>
    Private Sub frmTerminalAlmacen_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.ControlBox = False
    End Sub

    Private Sub btnRecepcionMercancias_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRecepcionMercancias.Click
        Dim frmAux As New frmSelecPedidosRecibidosTermAlm
        Call Principal.AbrirForm(frmAux, frmAux.Text)
    End Sub

    Private Sub btnPreparacionPedidosClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreparacionPedidosClientes.Click
        Dim frmAux As New frmSelecPreparacionPedidosSalidaTermAlm
        ' One selection form serves both orders and returns: False chooses customer orders, and
        ' the returns button below passes True with its own title.
        frmAux.Devoluciones = False
        Call Principal.AbrirForm(frmAux, "Preparación de Pedidos de Clientes")
    End Sub


    Private Sub btnMovimientosStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMovimientosStock.Click
        Dim frmAux As New frmReubicacionAlmacen
        Call Principal.AbrirForm(frmAux, frmAux.Text)
    End Sub

    Private Sub btnPreparacionDevolucionesClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreparacionDevolucionesClientes.Click
        Dim frmAux As New frmSelecPreparacionPedidosSalidaTermAlm
        frmAux.Devoluciones = True
        Call Principal.AbrirForm(frmAux, "Preparación de Devoluciones de Clientes")
    End Sub

    Private Sub btnEnviosClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnviosClientes.Click
        Dim frmAux As New frmEnviosTransportistasTermAlm
        Call Principal.AbrirForm(frmAux, "Envíos a Clientes")
    End Sub

    Private Sub btnInventario_Click(sender As System.Object, e As System.EventArgs) Handles btnInventario.Click
        Dim frmAux As New frmInventarioAlmacen
        Call Principal.AbrirForm(frmAux, frmAux.Text)
    End Sub

    Private Sub Button1_Click_1(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Unlike the other buttons, this opens a dialog, but it still goes through AbrirForm,
        ' using the dialog's own Text as the title.
        Dim dlgAux As New dlgBuscadorArticulosReetiquetado
        Call Principal.AbrirForm(dlgAux, dlgAux.Text)
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Dim frmAux As New frmSelecPreparacionArticulosCompuestosSalidaTermAlm
        frmAux.Devoluciones = False
        Call Principal.AbrirForm(frmAux, "Preparación de Articulos Compuestos")
    End Sub

    Private Sub btnHistoricoMovimientos_Click(sender As System.Object, e As System.EventArgs) Handles btnHistoricoMovimientos.Click
        Dim frmAux As New frmMovimientosTactil
        Call Principal.AbrirForm(frmAux, "Historico de movimientos de stock")
    End Sub
End Class
