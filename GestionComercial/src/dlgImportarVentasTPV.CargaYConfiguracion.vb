' Loading the form tests a connection to a second SQL Server database built from settings kept in
' a local dataset, then fills the invoice-series and VAT-type combos, the cash and card customer
' labels and the stock-location label through ConsultaSQL. Connection settings and the ticket
' series are each read from, and saved back to, a single row of local storage. Exporting calls one
' of two routines depending on moduloSinTallaColor. A helper works out the next invoice number for
' the selected series and the current year.
Imports System.Text.ASCIIEncoding
Imports System.Data.SqlClient
Partial Public Class dlgImportarVentasTPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ConexionSQLTPV runs first, so a failed connection opens the settings dialog before any combo
    ''' is filled. Setting SelectedIndex to 0 on cbTipoVentas and cmbSerie throws if that combo has
    ''' no items.
    ''' </summary>
    Private Sub dlgImportarVentasTPV_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConexionSQLTPV()
        CargarCombos()
        CargaClientes()
        cbTipoVentas.SelectedIndex = 0
        CargaConfigUbi()

        LeerRegistroSQL()
        cmbSerie.SelectedIndex = 0

        If moduloSinTallaColor Then
            Label9.Visible = False
            cbTipoVentas.Visible = False
        End If
    End Sub

    Private Sub CargaClientes()
        Dim Aux As DataSet

        ' Only the first matching customer is shown, and its number is kept in Tag. If no customer
        ' matches, the label keeps its previous text. The same DataSet variable is then reused for
        ' the card query.
        ConsultaSQL("Select NCliente,Nombre from Clientes Where VentasContado='True'", Aux)


        If Aux.Tables(0).Rows.Count > 0 Then
            lbClienteContado.Text = ExtraeCampo(Aux.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
            lbClienteContado.Tag = ExtraeCampo(Aux.Tables(0).Rows(0)("NCliente"), "", "dd/MM/yy")
        End If


        ConsultaSQL("Select NCliente,Nombre from Clientes Where VentasTarjeta='True'", Aux)


        If Aux.Tables(0).Rows.Count > 0 Then
            lbClienteTarjeta.Text = ExtraeCampo(Aux.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
            lbClienteTarjeta.Tag = ExtraeCampo(Aux.Tables(0).Rows(0)("NCliente"), "", "dd/MM/yy")
        End If
    End Sub
    Private Sub CargaConfigUbi()
        Dim Aux As DataSet
        Dim R As DataRow
        ConsultaSQL("Select ConfiguracionImpVentasTPV.*,Almacenes.Nombre AS Almacen from  ConfiguracionImpVentasTPV LEFT OUTER JOIN Almacenes ON ConfiguracionImpVentasTPV.NAlmacen=Almacenes.NAlmacen", Aux)

        ' Only the first configuration row is used, and with no row the label is left unchanged.
        ' For warehouse "Central" number 2, aisle 1, row 3 and height 4 the label reads "Central
        ' P.1 H.3 A.4- 2-1-3-4", the readable form followed by the code form.
        If Aux.Tables(0).Rows.Count > 0 Then
            R = Aux.Tables(0).Rows(0)
            ' The extracted field value is converted to Boolean to choose between the
            ' single-location text and the fixed text.
            If ExtraeCampo(R("ExtraerUnicaUbicacion"), "", "dd/MM/yy") Then
                lbUbicacion.Text = ExtraeCampo(R("Almacen"), "", "dd/MM/yy") & " P." & ExtraeCampo(R("Pasillo"), "", "dd/MM/yy") & " H." & ExtraeCampo(R("Hilera"), "", "dd/MM/yy") & " A." & ExtraeCampo(R("Altura"), "", "dd/MM/yy") & "- " & ExtraeCampo(R("NAlmacen"), "", "dd/MM/yy") & "-" & ExtraeCampo(R("Pasillo"), "", "dd/MM/yy") & "-" & ExtraeCampo(R("Hilera"), "", "dd/MM/yy") & "-" & ExtraeCampo(R("Altura"), "", "dd/MM/yy")
            Else
                lbUbicacion.Text = "ALMACENES SELECCIONADOS"
            End If
        End If
    End Sub

    Private Sub LeerRegistroSQL()
        Dim R As dsDatosLocales.ConexionSQLTPVRow
        Dim DatosLocales As New clsDatosLocales
        ' Item(0) needs at least one stored row and throws otherwise.
        R = DatosLocales.DatosLocales.ConexionSQLTPV.Item(0)
        txtServidor.Text = R.Servidor
        txtBaseDatos.Text = R.Base
        txtUsuario.Text = R.Usuario
        txtContraseña.Text = R.Contraseña
    End Sub
    Private Sub GuardarRegistroSQL()
        Dim DatosLocales As New clsDatosLocales
        ' Clearing before adding keeps exactly one row, which the Item(0) readers rely on.
        DatosLocales.DatosLocales.ConexionSQLTPV.Rows.Clear()
        DatosLocales.DatosLocales.ConexionSQLTPV.AddConexionSQLTPVRow(txtServidor.Text, txtBaseDatos.Text, txtUsuario.Text, txtContraseña.Text)
        DatosLocales.Guardar()
    End Sub
    Private Sub ConexionSQLTPV()
        Dim DatosLocales As New clsDatosLocales
        Dim R As dsDatosLocales.ConexionSQLTPVRow
        R = DatosLocales.DatosLocales.ConexionSQLTPV.Item(0)

        Dim MiCadenaConexion As String

        ' Every value passes through ValorCadenaConexion. The server value fills both workstation
        ' id and data source. The shared cadenaConexion keeps the same string for other code.
        MiCadenaConexion = "workstation id=" & ValorCadenaConexion(R.Servidor) & ";packet size=4096;data source=" & ValorCadenaConexion(R.Servidor) & ";user id=" & ValorCadenaConexion(R.Usuario) & ";pwd=" & ValorCadenaConexion(R.Contraseña) & ";Connect Timeout=30;initial catalog=" & ValorCadenaConexion(R.Base) & ";"
        cadenaConexion = MiCadenaConexion
        Dim Fallo As Boolean = False, Descripcion As String = ""
        Try
            ' Opening and then closing only tests whether the server can be reached, so the
            ' connection is left closed.
            ConexionTPV = New SqlConnection(MiCadenaConexion)
            ConexionTPV.Open()
            ConexionTPV.Close()
        Catch ex As Exception
            Fallo = True
            Descripcion = ex.Message
        Finally
            ConexionTPV.Close()
        End Try

        If Fallo Then
            MsgBox("No se ha podido acceder a la base de datos sucedió el siguiente error:" & Chr(13) & Chr(10) & Descripcion & Chr(13) & Chr(10) & "Pulse aceptar para abrir la ventana de configuración del servidor SQL", MsgBoxStyle.Critical)
            ' The dialog is prefilled with the stored values. Once it closes, loading goes on
            ' without testing the connection again.
            Dim dlgConfig As New dlgConfigSQLTPV
            dlgConfig.Owner = Me
            dlgConfig.txtServidor.Text = R.Servidor
            dlgConfig.txtBaseDatos.Text = R.Base
            dlgConfig.txtUsuario.Text = R.Usuario
            dlgConfig.txtContraseña.Text = R.Contraseña

            dlgConfig.ShowDialog()
            dlgConfig.Dispose()


        End If
    End Sub

    Private Sub CargarCombos()
        Dim Aux As New DataSet
        Dim AuxIva As New DataSet
        ConsultaSQL("SELECT * FROM SeriesFacturas ORDER BY Serie", Aux)
        Dim R As DataRow
        For Each R In Aux.Tables(0).Rows
            cbSerieFacturas.Items.Add(R("Serie"))
        Next
        If cbSerieFacturas.Items.Count > 0 Then cbSerieFacturas.SelectedIndex = 0


        ConsultaSQL("SELECT * FROM TiposIVA ORDER BY NIVA", Aux)
        ' "<NINGUNO>" is always added first, so the count check below is always true.
        cbTipoIVA.Items.Add("<NINGUNO>")
        For Each R In Aux.Tables(0).Rows
            cbTipoIVA.Items.Add(R("Nombre"))
        Next
        If cbTipoIVA.Items.Count > 0 Then
            ConsultaSQL("SELECT * FROM TiposIVA WHERE Predefinido=1", AuxIva)
            If AuxIva.Tables(0).Rows.Count > 0 Then
                ' The predefined VAT type is selected by its name. Without one, the "<NINGUNO>"
                ' entry stays selected.
                cbTipoIVA.Text = ExtraeCampo(AuxIva.Tables(0).Rows(0)("Nombre"), "<NINGUNO>", "dd/MM/yy")
            Else
                cbTipoIVA.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancelar.Click

        Close()
    End Sub

    Public Sub IniciaTransaccion(ByRef Con As SqlConnection, ByRef Transaccion As SqlTransaction)
        ' The connection must already be open, and the ByRef parameter hands the new transaction
        ' back to the caller.
        Transaccion = Con.BeginTransaction(IsolationLevel.ReadCommitted, "Transaccion")
    End Sub

    Private Sub LeerRegistro()
        Dim R As dsDatosLocales.ImportarTPVRow
        Dim DatosLocales As New clsDatosLocales
        R = DatosLocales.DatosLocales.ImportarTPV.Item(0)
        ' FindStringExact returns -1 when the saved series is not listed, which leaves nothing
        ' selected.
        cmbSerie.SelectedIndex = cmbSerie.FindStringExact(R.SerieTickets)
    End Sub
    Private Sub GuardarRegistro()
        Dim DatosLocales As New clsDatosLocales
        DatosLocales.DatosLocales.ImportarTPV.Rows.Clear()
        DatosLocales.DatosLocales.ImportarTPV.AddImportarTPVRow(cmbSerie.Text)
        DatosLocales.Guardar()
    End Sub
    Private Function AsignarCodigoFactura() As String
        Dim Aux As New DataSet
        ' Mid(Year, 3, 4) gives the last two digits of the year, for example "24" for 2024. MAX
        ' compares the numbers as strings, which keeps the order correct while they have the same
        ' length.
        ConsultaSQL("SELECT MAX(NFactura) as Maximo FROM Facturas WHERE NFactura LIKE '" & Replace(cbSerieFacturas.Text, "'", "''") & Mid(Year(Date.Now), 3, 4) & "%'", Aux)
        If ExtraeCampo(Aux.Tables(0).Rows(0).Item(0), "", "dd/MM/yy") = "" Then
            Return Mid(Year(Date.Now), 3, 4) & "0001"
        Else

            ' With series "A" and maximum "A240012", Mid starts after the series and year and
            ' returns "0012". Adding 1 gives 13, so the result is "240013". The series prefix is
            ' not included in the returned value.
            Return Mid(Year(Date.Now), 3, 4) & Format(Mid(ExtraeCampo(Aux.Tables(0).Rows(0).Item(0), "", "dd/MM/yy"), Len(cbSerieFacturas.Text) + 3, 4) + 1, "0000")
        End If
    End Function

    Private Sub btnExportar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportar.Click
        If moduloSinTallaColor Then
            ExportarSinTallaColor()
        Else
            Exportar(cbTipoVentas.SelectedIndex)
        End If

    End Sub

End Class
