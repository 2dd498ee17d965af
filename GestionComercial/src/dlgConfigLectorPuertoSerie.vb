''' <summary>
''' Lets the user choose and save the serial port settings for a reader. On load it fills the port
''' list from the ports the system reports, then LeerBaseDatos starts the reader through Principal,
''' copies its current values into the controls and closes it again. Accept requires a selected port
''' and parity and numeric speed and data bits, writes one row to an XML file beside the executable,
''' then closes; cancel closes without saving.
''' </summary>
Public Class dlgConfigLectorPuertoSerie

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If cbPuertos.SelectedIndex < 0 Then
            MsgBox("Indique un puerto serie de comunicación", MsgBoxStyle.Information)
            Exit Sub
        End If

        If Not IsNumeric(txtVelocidad.Text) Then
            MsgBox("Indique una velocidad de comunicación", MsgBoxStyle.Information)
            Exit Sub
        End If

        If cbParidad.SelectedIndex < 0 Then
            MsgBox("Indique un puerto serie de comunicación", MsgBoxStyle.Information)
            Exit Sub
        End If

        If Not IsNumeric(txtDatos.Text) Then
            MsgBox("Indique los datos de comunicación", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim tb As dsAplicacion.LectorPuertoSerieDataTable
        tb = New dsAplicacion.LectorPuertoSerieDataTable
        ' Stop bits are not checked, so whatever text cbParada holds, even empty, is saved.
        tb.AddLectorPuertoSerieRow(cbPuertos.Text, txtVelocidad.Text, txtDatos.Text, cbParidad.Text, cbParada.Text)
        ' The table is new and holds only this row, so the file always ends up with a single
        ' configuration.
        tb.WriteXml(Application.StartupPath & "\ConfigLectorPuertoSerie.xml")

        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub dlgConfigLectorPuertoSerie_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendEnter(Me)
        End If
    End Sub

    Private Sub dlgConfigLectorPuertoSerie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        For i = 0 To IO.Ports.SerialPort.GetPortNames.Length - 1
            cbPuertos.Items.Add(IO.Ports.SerialPort.GetPortNames(i))
        Next

        LeerBaseDatos()
    End Sub

    Private Sub LeerBaseDatos()
        Principal.IniciarLectorPuertoSerie()

        ' FindStringExact gives -1 when the stored value is not listed, leaving nothing selected
        ' so Accept will ask for it.
        cbPuertos.SelectedIndex = cbPuertos.FindStringExact(LectorPuertoSerie.Puerto)
        txtVelocidad.Text = LectorPuertoSerie.Velocidad
        txtDatos.Text = LectorPuertoSerie.BitsDatos

        cbParidad.SelectedIndex = cbParidad.FindStringExact(LectorPuertoSerie.Paridad)
        cbParada.SelectedIndex = cbParada.FindStringExact(LectorPuertoSerie.Parada)

        Principal.CerrarLectorPuertoSerie()
    End Sub

End Class
