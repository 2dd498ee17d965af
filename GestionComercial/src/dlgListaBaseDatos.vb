Public Class dlgListaBaseDatos

    ''' <summary>
    ''' Set by the caller before showing the dialog; Load connects to this server name.
    ''' </summary>
    Public Servidor As String
    ''' <summary>
    ''' The dialog closes with OK only when a database is selected.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        'sino selecciono ninguna base de datos
        If lstBases.SelectedItem Is Nothing Then
            'muestro el msj
            MsgBox("Seleccione una base de datos para poder aceptar", MsgBoxStyle.Information)
            'retorno
            Exit Sub
        End If

        'asigno el Ok
        Me.DialogResult = Windows.Forms.DialogResult.OK
        'cierro el frm
        Me.Close()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        'asigno el cancel
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        'cierro
        Me.Close()
    End Sub

    Private Sub dlgListaBaseDatos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'cambio el skin
        ModuloComun.CambiarEstilo(Me)

        Dim i As Integer
        ' SQL-DMO collections are 1-based, hence 1 To Count; system databases are skipped and
        ' lstBases sorts the rest.
        Dim oServDMO As New SQLDMO.SQLServer
        Dim oex As Exception
        Dim oDBDMO As SQLDMO._Database

        'si el servidor es vacio
        If Servidor = "" Then
            'cierro
            Close()
            Exit Sub
        End If

        With oServDMO
            'conecto con el servidor
            Try
                .Connect(Servidor, "sa", "<password>")
            Catch oex
                ' On failure the dialog stays open with an empty list, and Aceptar only repeats
                ' the selection message.
                MsgBox(oex.Message, MsgBoxStyle.Information, "No se ha podido conectar con el servidor" & Servidor)
                Exit Sub
            End Try

            'recorro las bases de datos
            For i = 1 To oServDMO.Databases.Count
                'obtengo el objeto
                oDBDMO = oServDMO.Databases.Item(i)
                'si no es una base de sistema
                If Not oDBDMO.SystemObject Then
                    'cargo la base de datos
                    Me.lstBases.Items.Add(oDBDMO.Name)
                End If

                'libero el objeto
                oDBDMO = Nothing
            Next

            'desconecto del servidor
            .DisConnect()

        End With

    End Sub
End Class
