Imports TextBoxConFormatoVB
Imports System.Data.SqlClient
Public Class dlgImportacionDirecciones

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()

    End Sub

    Private Sub dlgImportacionDirecciones_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Rebuilds the text one character at a time, swapping each listed symbol for the Spanish
    ''' letter or sign it is paired with, so accented names from the source files display correctly.
    ''' The checks run in order on the same character, so a later check sees the result of an
    ''' earlier one rather than the original character.
    ''' </summary>
    Private Function ConvCadena(ByVal Texto As String) As String
        Dim Sal As String
        Dim Letra As String

        Sal = ""
        ' Len of an empty string is 0, so the loop does not run and an empty string is returned.
        For i = 1 To Len(Texto)
            Letra = Mid$(Texto, i, 1)
            If Letra = "ß" Then Letra = "á"
            If Letra = "Ú" Then Letra = "é"
            If Letra = "Ý" Then Letra = "í"
            If Letra = "¾" Then Letra = "ó"
            If Letra = "·" Then Letra = "ú"
            If Letra = "¦" Then Letra = "º"
            If Letra = "¬" Then Letra = "ª"
            If Letra = "±" Then Letra = "ñ"
            If Letra = "þ" Then Letra = "ç"
            If Letra = "¦" Then Letra = "´"
            If Letra = "¦" Then Letra = "`"
            Sal = Sal + Letra
        Next
        Return Sal
    End Function

    ''' <summary>
    ''' Fills TablaOrigen with one row per record of the DirCli dBASE table in the chosen folder.
    ''' Columns, in SubItems order: 0 code, 1 name, 2 address, 3 town, 4 province code, 5 postal
    ''' code, 6 phone. btnTraspasar_Click reads them back by these positions.
    ''' </summary>
    Private Sub CargaClientesContaplus(ByVal Ruta As String)
        Dim dsClientes As DataSet
        Dim Cliente As DataRow
        Dim i As Integer

        ' The text box is checked rather than Ruta; the only caller here sets both to the same
        ' path just before calling.
        If System.IO.Directory.Exists(txtRuta.Text) = False Then
            MsgBox("Debe indicar un directorio valido de base de datos")
            txtRuta.Focus()
            Return
        End If

        ' BeginUpdate and the EndUpdate at the end stop the list from redrawing on every added
        ' row. The early return above happens before BeginUpdate, so the two calls stay paired.
        TablaOrigen.BeginUpdate()

        dsClientes = New DataSet
        barra.Minimum = 0
        ' Clearing first means that picking a folder again replaces the rows instead of appending
        ' a second copy.
        TablaOrigen.Items.Clear()
        ConsultaDBase("SELECT CCODCLI,CNOMCOM,CDIRCLI,CPOBCLI,CCODPROV,CPTLCLI,CTFO1CLI FROM DirCLi ", dsClientes, Ruta)

        ' If ConsultaDBase could not connect or fill, dsClientes stays the empty DataSet created
        ' above, so this check leaves the list empty.
        If dsClientes.Tables.Count > 0 Then
            barra.Maximum = dsClientes.Tables(0).Rows.Count
            i = 0
            For Each Cliente In dsClientes.Tables(0).Rows
                TablaOrigen.Items.Add(ExtraeCampo(Cliente("CCODCLI"), "", "dd/MM/yy"))
                ' Only the name, address and town pass through ConvCadena; codes, postal code and
                ' phone are copied as extracted.
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(Cliente("CNOMCOM"), "", "dd/MM/yy")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(Cliente("CDIRCLI"), "", "dd/MM/yy")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(Cliente("CPOBCLI"), "", "dd/MM/yy")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(Cliente("CCODPROV"), "", "dd/MM/yy"))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(Cliente("CPTLCLI"), "", "dd/MM/yy"))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(Cliente("CTFO1CLI"), "", "dd/MM/yy"))


                i = i + 1
                barra.Value = i
            Next
        End If
        ' The progress bar is reset once loading ends, so the same bar can be reused by the
        ' transfer.
        barra.Value = 0
        TablaOrigen.EndUpdate()
    End Sub
    ''' <summary>
    ''' Opens the folder as a dBASE IV database through the Jet OLE DB provider, where each table in
    ''' a query maps to a file in that folder. Datos is assigned only when Fill succeeds. If
    ''' creating the connection or filling fails, a message is shown and the caller's DataSet is
    ''' left as it was.
    ''' </summary>
    Public Sub ConsultaDBase(ByVal Consulta As String, ByRef Datos As DataSet, ByVal RutaArchivo As String)
        Dim dsX As New DataSet
        Dim sql As String

        Dim conn As New System.Data.OleDb.OleDbConnection
        Dim da As System.Data.OleDb.OleDbDataAdapter
        Dim builder As System.Data.OleDb.OleDbCommandBuilder

        '''' Se crea la cadena de conexión con los atributos de la conexión y
        '''' el origen de datos
        sql = "Provider=" & _
            "Microsoft.Jet.OLEDB.4.0;" & _
            "Data Source=" & RutaArchivo & ";" & _
            "Extended Properties=dBASE IV;" & _
            "User ID=Admin;" & _
            "Password="


        Dim dts As New DataSet
        '''' Se procede realizar conexión, lectura y escritura en bases de datos dBASE
        Try
            conn = New System.Data.OleDb.OleDbConnection(sql)
        Catch ex As Exception
            System.Windows.Forms.MessageBox.Show("Error al crear la conexión:" + vbCrLf + ex.Message)
            Exit Sub
        End Try

        ' Open sits outside both Try blocks, so a bad path or missing provider raises an exception
        ' to the caller instead of showing a message.
        conn.Open()
        da = New System.Data.OleDb.OleDbDataAdapter(Consulta, conn)
        builder = New System.Data.OleDb.OleDbCommandBuilder(da)

        ' AddWithKey also loads primary key information into the filled table, not just the column
        ' names.
        da.MissingSchemaAction = MissingSchemaAction.AddWithKey
        '''' Se procede a llenar el DataSet utilizando el DataAdapter
        Try
            da.Fill(dsX)

            Datos = dsX
        Catch ex As Exception
            MessageBox.Show("Error en Fill:" + vbCrLf + ex.Message)
        Finally
            conn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Choosing a folder loads its client addresses at once; cancelling leaves the current list
    ''' unchanged.
    ''' </summary>
    Private Sub btnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrir.Click
        Dim Res As DialogResult

        Res = AbrirDirectorio.ShowDialog()
        If Res = Windows.Forms.DialogResult.OK Then
            txtRuta.Text = AbrirDirectorio.SelectedPath
            CargaClientesContaplus(txtRuta.Text)
        End If
    End Sub

    ''' <summary>
    ''' Sets every row in the list to the box's new state, so unticking it clears any rows that were
    ''' checked by hand as well.
    ''' </summary>
    Private Sub chTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chTodos.CheckedChanged
        Dim f As Integer, f2 As Integer

        If chTodos.Checked = True Then
            For f = 0 To TablaOrigen.Items.Count - 1
                TablaOrigen.Items(f).Checked = True
            Next
        Else
            For f2 = 0 To TablaOrigen.Items.Count - 1
                TablaOrigen.Items(f2).Checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' For each checked row, resolves the province and town against the Provincias and Poblaciones
    ''' tables. If the client exists in CLientes, it then appends the row as a new delivery address
    ''' numbered one past that client's highest.
    ''' </summary>
    Private Sub btnTraspasar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTraspasar.Click
        Dim ObjClientes As DataSet
        Dim ObjProvincia As DataSet
        Dim ProvinciaOrigen As ListViewItem
        Dim ContadorC As Integer
        Dim CodigoCliente As String
        Dim NumCali As String
        Dim NumCali2 As Object
        Dim Codigo As Object
        Dim SqlVarios As String

        If MsgBox("Se va ha proceder a realizar el traspaso de direcciones de cliente, ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If
        CodigoCliente = ""
        ObjClientes = New DataSet
        ObjProvincia = New DataSet

        barra.Minimum = 0
        barra.Maximum = TablaOrigen.CheckedItems.Count
        ContadorC = 0

        Codigo = ""
        NumCali2 = ""
        NumCali = ""

        For Each ProvinciaOrigen In TablaOrigen.CheckedItems

            CodigoCliente = ProvinciaOrigen.SubItems.Item(0).Text


            ' The province code is normalised to two digits, e.g. "8" becomes "08", and only
            ' provinces with NPais '001' match.
            ConsultaSQL("Select Codigo,NPais from Provincias Where Codigo='" & Format(Val(ProvinciaOrigen.SubItems.Item(4).Text), "00") & "' And NPais='001'", ObjClientes)
            If ObjClientes.Tables(0).Rows.Count > 0 Then
                ' NumCali and NumCali2 hold either a quoted SQL literal or the bare word null, so
                ' the INSERT below splices them in without adding quotes.
                NumCali = "'" & Replace(ExtraeCampo(ObjClientes.Tables(0).Rows(0).Item("NPais"), "", "dd/MM/yy"), "'", "''") & "'"
                NumCali2 = "'" & Replace(ExtraeCampo(ObjClientes.Tables(0).Rows(0).Item("Codigo"), "", "dd/MM/yy"), "'", "''") & "'"
            Else
                NumCali2 = "null"
                NumCali = "null"
            End If

            ' The town is looked up by postal code first and, if none matches, by town name; if
            ' both fail, NPoblacion is stored as null.
            ConsultaSQL("Select Codigo from Poblaciones Where CPostal='" & Replace(ProvinciaOrigen.SubItems.Item(5).Text, "'", "''") & "'", ObjProvincia)
            If ObjProvincia.Tables(0).Rows.Count = 0 Then
                ConsultaSQL("Select Codigo from Poblaciones Where Nombre='" & Replace(ProvinciaOrigen.SubItems.Item(3).Text.Trim, "'", "´") & "'", ObjProvincia)
                If ObjProvincia.Tables(0).Rows.Count > 0 Then
                    Codigo = "'" & Replace(ExtraeCampo(ObjProvincia.Tables(0).Rows(0).Item("Codigo"), "", "dd/MM/yy"), "'", "''") & "'"
                Else
                    Codigo = "null"
                End If
            Else
                Codigo = "'" & Replace(ExtraeCampo(ObjProvincia.Tables(0).Rows(0).Item("Codigo"), "", "dd/MM/yy"), "'", "''") & "'"
            End If

            ' Image 31 marks a row as processed. It changes to 32 only after an insert, so rows
            ' whose client is not found keep 31.
            ProvinciaOrigen.ImageIndex = 31
            ConsultaSQL("Select * from CLientes Where NCliente='" & Replace(CodigoCliente, "'", "''") & "'", ObjClientes)
            If ObjClientes.Tables(0).Rows.Count > 0 Then
                ' An aggregate MAX query returns a single row even when the client has no
                ' addresses yet, so that case also goes through ExtraeCampo with the "00"
                ' argument.
                ConsultaSQL("Select Max(NDireccion) from DireccionesEntregaCliente Where NCliente='" & Replace(CodigoCliente, "'", "''") & "'", ObjClientes)

                If ObjClientes.Tables(0).Rows.Count > 0 Then
                    ' The next address number is the maximum plus one, padded to two digits, e.g.
                    ' "04" gives "05".
                    SqlVarios = Format(CInt(ExtraeCampo(ObjClientes.Tables(0).Rows(0).Item(0), "00", "dd/MM/yy")) + 1, "00")
                Else
                    SqlVarios = "01"
                End If

                ' Key values used for lookups have apostrophes doubled, while the free-text name,
                ' address, postal code and phone have them replaced by an acute accent.
                SqlVarios = "Insert Into DireccionesEntregaCliente (" & _
                    "NCliente," & _
                    "NDireccion," & _
                    "Nombre," & _
                    "Direccion," & _
                    "CPostal," & _
                    "NPoblacion," & _
                    "NPais," & _
                    "NProvincia," & _
                    "Telefono" & _
                    ") Values (" & _
                        "'" & Replace(CodigoCliente, "'", "''") & "'," & _
                        "'" & SqlVarios & "'," & _
                        "'" & Replace(ProvinciaOrigen.SubItems.Item(1).Text, "'", "´") & "'," & _
                        "'" & Replace(ProvinciaOrigen.SubItems.Item(2).Text, "'", "´") & "'," & _
                        "'" & Replace(ProvinciaOrigen.SubItems.Item(5).Text, "'", "´") & "'," & _
                        Codigo & "," & _
                        NumCali & "," & _
                        NumCali2 & "," & _
                        "'" & Replace(ProvinciaOrigen.SubItems.Item(6).Text, "'", "´") & "'" & _
                        ")"

                EjecutaSQL(SqlVarios, True, Nothing, Nothing)
                ProvinciaOrigen.ImageIndex = 32
                ' DoEvents lets the list repaint the new icon and the progress bar while the loop
                ' is still running.
                Application.DoEvents()
            End If

            ContadorC = ContadorC + 1
            ' The counter advances for every checked row, including skipped ones, so the bar
            ' always ends at CheckedItems.Count.
            barra.Value = ContadorC
        Next

        ' This message is shown after the loop no matter how many rows were actually inserted.
        MsgBox("Importación realizada correctamente", MsgBoxStyle.Information)
    End Sub

End Class
