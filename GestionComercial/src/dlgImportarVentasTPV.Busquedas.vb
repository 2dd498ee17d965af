Imports System.Data.SqlClient

Partial Public Class dlgImportarVentasTPV
    Inherits System.Windows.Forms.Form

    'Botón buscar servidor
    Private Sub btnBuscarServidor_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBuscarServidor.Click
        Dim dlg As New dlgListaSQLServ

        dlg.Owner = Me
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The server box changes only when the list dialog returns OK.
            txtServidor.Text = CStr(dlg.lstServidores.SelectedItem)
        End If
        dlg.Dispose()

    End Sub

    'Botón buscar base de datos
    Private Sub btnBuscarBD_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnBuscarBD.Click
        Dim dlg As dlgListaBaseDatos

        ' The database list needs a server name, so an empty box shows a message instead of
        ' opening the dialog.
        If txtServidor.Text <> "" Then
            dlg = New dlgListaBaseDatos
            dlg.Owner = Me
            dlg.Servidor = txtServidor.Text
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                txtBaseDatos.Text = CStr(dlg.lstBases.SelectedItem)
            End If
            dlg.Dispose()
        Else
            MsgBox("Introduzca un nombre de servidor para consultar las bases de datos", MsgBoxStyle.Information)
        End If

    End Sub

    'Configurar la impresion
    Private Sub btnConfigImp_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnConfigImp.Click
        Dim dlgConfigImpVentasTPV As New dlgConfigImpVentasTPV

        dlgConfigImpVentasTPV.Owner = Me
        dlgConfigImpVentasTPV.ShowDialog()
        CargaConfigUbi()
    End Sub

    'Buscar el cliente que compra en contado
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click
        Dim DialogoBuscador As New dlgBuscador

        DialogoBuscador.TipoBuscador = dlgBuscador.Buscadores.Clientes

        DialogoBuscador.Owner = Me
        DialogoBuscador.Cargar = True
        DialogoBuscador.ShowDialog()

        ' An empty Codigo leaves every flag and the label as they were, so no customer is
        ' unflagged without a replacement being chosen.
        If DialogoBuscador.Codigo <> "" Then
            'Pongo en el campo VentasContado a False todos los clientes
            'y luego pongo en el campo VentasContado el cliente que haya seleccionado
            EjecutaSQL("Update Clientes Set VentasContado='False'", True, Nothing, Nothing)
            ' The clearing update above must run before this one; the reverse order would wipe the
            ' new flag, and this order leaves just the chosen customer marked for cash sales.
            Dim Parametros As SqlParameter() = {New SqlParameter("@NCliente", DialogoBuscador.Codigo)}
            EjecutaSQL("Update Clientes Set VentasContado='True' Where NCliente=@NCliente", True, Parametros, Nothing)
            lbClienteContado.Text = DialogoBuscador.Nombre
            ' Tag keeps the customer code, while Text shows only the name.
            lbClienteContado.Tag = DialogoBuscador.Codigo
        End If
    End Sub

    'Buscar el cliente que compra en tarjeta
    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        Dim DialogoBuscador As New dlgBuscador

        DialogoBuscador.TipoBuscador = dlgBuscador.Buscadores.Clientes

        DialogoBuscador.Owner = Me
        DialogoBuscador.Cargar = True
        DialogoBuscador.ShowDialog()

        ' Same rule as for cash sales: clear VentasTarjeta on all customers first, then set it on
        ' the chosen one, so only one card customer stays marked.
        If DialogoBuscador.Codigo <> "" Then
            'Pongo en el campo VentasTarjeta a False todos los clientes
            'y luego pongo en el campo VentasTarjeta el cliente que haya seleccionado
            EjecutaSQL("Update Clientes Set VentasTarjeta='False'", True, Nothing, Nothing)
            Dim Parametros As SqlParameter() = {New SqlParameter("@NCliente", DialogoBuscador.Codigo)}
            EjecutaSQL("Update Clientes Set VentasTarjeta='True' Where NCliente=@NCliente", True, Parametros, Nothing)
            lbClienteTarjeta.Text = DialogoBuscador.Nombre
            lbClienteTarjeta.Tag = DialogoBuscador.Codigo
        End If
    End Sub

End Class
