Public Class dlgListaSQLServ

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        'asigno el cancel
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        'cierro
        Me.Close()
    End Sub

    ''' <summary>
    ''' The dialog closes with OK only when a server is selected.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        'sino selecciono ningun servidor
        If lstServidores.SelectedItem Is Nothing Then
            'muestro el msj
            MsgBox("Seleccione una servidor para poder aceptar", MsgBoxStyle.Information)
            'retorno
            Exit Sub
        End If


        'asigno el Ok
        Me.DialogResult = Windows.Forms.DialogResult.OK
        'cierro el frm
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the list from SQL-DMO network discovery; lstServidores sorts the names.
    ''' </summary>
    Private Sub dlgListaSQLServ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'cambio el skin
        ModuloComun.CambiarEstilo(Me)

        Dim i As Integer
        Dim oApp As New SQLDMO.Application
        ' NameList is 1-based, so items are read from 1 to Count; an empty result leaves the list
        ' empty.
        Dim nl As SQLDMO.NameList

        'obtengo el name liste
        nl = oApp.ListAvailableSQLServers

        'recorro los servidores
        For i = 1 To nl.Count
            'cargo el servidor
            Me.lstServidores.Items.Add(nl.Item(i).ToString)
        Next
    End Sub

End Class
