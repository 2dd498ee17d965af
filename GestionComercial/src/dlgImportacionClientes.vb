' Copies client records from a dBASE database directory, read through the Jet OLE DB provider,
' into the application's own client tables, and shows both sides in two list views. When the
' dialog opens it fills TablaDestino from the current tables. Choosing a directory fills
' TablaOrigen from that directory's Clientes file, in a fixed column order that the transfer later
' reads by index. The transfer deletes the existing destination clients and rebuilds them from the
' checked source rows, resolving province and town codes as it goes. It adds contacts, bank
' accounts and delivery addresses, then reloads the destination list. The single progress bar is
' sized for each loop and set back to zero at the end.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.OleDb


Public Class dlgImportacionClientes

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the destination list is filled at load time. The source list stays empty until a
    ''' directory is picked through btnAbrir.
    ''' </summary>
    Private Sub dlgImportacionClientes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargaClientesDestino()
    End Sub

    ''' <summary>
    ''' Each source row becomes one ListViewItem whose sub-item positions are fixed: 0 code, 1 name,
    ''' 2 CIF, 3 address, 4 town, 5 province code, 6 postal code, 7 phone, 8 fax, 9 email, 10 second
    ''' phone, 11 notes, 12 trade name, 13 contact, 14 subaccount, 15 risk, 16 bank name, 17 entity,
    ''' 18 branch, 19 account. btnTraspasar_Click reads these by number, so reordering the Add calls
    ''' below changes what gets inserted into each column.
    ''' </summary>
    Private Sub CargaClientesContaplus(ByVal Ruta As String)
        Dim Datos As DataSet
        Dim fila As DataRow
        Dim Contador As Integer

        If Not System.IO.Directory.Exists(txtRuta.Text) Then
            MsgBox("Debe indicar un directorio valido de base de datos")
            txtRuta.Focus()
            Return
        Else
            ' BeginUpdate stops the list from redrawing on every Add, and EndUpdate below repaints
            ' it once. The list is cleared even if the query then returns nothing.
            TablaOrigen.BeginUpdate()
            Datos = New DataSet
            barra.Minimum = 0
            TablaOrigen.Items.Clear()
            ConsultaDBase("SELECT CCODCLI,CNOMCLI,CDIRCLI,CPOBCLI,CCODPROV,CPTLCLI,CTFO1CLI,CTFO2CLI,CFAXCLI,CDNICIF,CCONTACTO,EMAIL,CNOMCOM,COBSCLI,CSUBCTA,NRIESGO,CNBRBCO,CENTIDAD,CAGENCIA,CCUENTA FROM Clientes ORDER BY CCODCLI ", Datos, Ruta)
            ' ConsultaDBase leaves Datos without tables when Fill fails, so this check keeps a
            ' failed read from throwing here.
            If Datos.Tables.Count > 0 Then
                barra.Maximum = Datos.Tables(0).Rows.Count
                Contador = 0
                For Each fila In Datos.Tables(0).Rows
                    ' SubItems(0) of a ListViewItem is its own text, which is why the code passed
                    ' to Items.Add counts as column 0 in the map above.
                    TablaOrigen.Items.Add(ExtraeCampo(fila("CCODCLI"), "", "dd/MM/yy"))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(fila("CNOMCLI"), "", "dd/MM/yy")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("CDNICIF"), "", "dd/MM/yy"))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(fila("CDIRCLI"), "", "dd/MM/yy")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(fila("CPOBCLI"), "", "dd/MM/yy")))
                    ' The province code uses a default of 0 rather than an empty string. The
                    ' transfer later passes it through Val and formats it to two digits.
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("CCODPROV"), 0, "dd/MM/yy"))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("CPTLCLI"), "", "dd/MM/yy"))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("CTFO1CLI"), "", "dd/MM/yy"))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("CFAXCLI"), "", "dd/MM/yy"))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(fila("EMAIL"), "", "dd/MM/yy")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("CTFO2CLI"), "", "dd/MM/yy"))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(fila("COBSCLI"), "", "dd/MM/yy")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(fila("CNOMCOM"), "", "dd/MM/yy")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(fila("CCONTACTO"), "", "dd/MM/yy")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(fila("CSUBCTA"), "", "dd/MM/yy")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(fila("NRIESGO"), "", "dd/MM/yy")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(fila("CNBRBCO"), "", "dd/MM/yy")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(fila("CENTIDAD"), "", "dd/MM/yy")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(fila("CAGENCIA"), "", "dd/MM/yy")))
                    TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(fila("CCUENTA"), "", "dd/MM/yy")))
                    Contador += 1
                    ' The bar maximum equals the row count, so Value reaches Maximum exactly on
                    ' the last row.
                    barra.Value = Contador
                Next

            End If
            barra.Value = 0
            TablaOrigen.EndUpdate()
        End If
    End Sub

    ''' <summary>
    ''' The Jet dBASE IV provider treats Data Source as a directory and each .dbf file in it as a
    ''' table, so "FROM Clientes" reads Clientes.dbf inside RutaArchivo. Datos is ByRef and is
    ''' replaced only when Fill succeeds. A caller that passes Nothing therefore still gets Nothing
    ''' after a failed read.
    ''' </summary>
    Public Sub ConsultaDBase(ByVal Consulta As String, ByRef Datos As DataSet, ByVal RutaArchivo As String)
        Dim Cadena As String
        Dim Adaptador As OleDbDataAdapter
        Dim Datos2 As DataSet
        Dim cmdBuilder As OleDbCommandBuilder
        Dim Conexion As OleDbConnection
        Dim ds As DataSet = New DataSet()

        Conexion = New OleDbConnection()

        Cadena = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & _
                 RutaArchivo & _
                 ";Extended Properties=dBASE IV;User ID=Admin;Password="
        Datos2 = New DataSet

        Try
            Conexion = New OleDbConnection(Cadena)
        Catch ex As Exception
            MessageBox.Show("Error al crear la conexión:" & vbCrLf & ex.Message)
            Return
        End Try

        ' Open sits outside the Try blocks, so a bad path or a missing provider raises an
        ' exception to the caller instead of a message box.
        Conexion.Open()

        Adaptador = New OleDbDataAdapter(Consulta, Conexion)
        cmdBuilder = New OleDbCommandBuilder(Adaptador)

        ' AddWithKey brings the key and schema information of the source into the filled table
        ' along with the rows.
        Adaptador.MissingSchemaAction = MissingSchemaAction.AddWithKey

        Try
            ' Fill creates its own table in a fresh DataSet. That DataSet replaces the caller's
            ' only after Fill succeeds, and the connection is closed on both paths.
            Adaptador.Fill(ds)
            Datos = ds
        Catch ex As Exception
            MessageBox.Show("Error en Fill:" & vbCrLf & ex.Message)
        End Try
        Conexion.Close()
    End Sub

    ''' <summary>
    ''' The LEFT OUTER JOINs keep clients whose country, province or town code has no match, with
    ''' Poblacion and Provincia empty. Town names are matched on country, province and town
    ''' together, because town codes are only unique within a province.
    ''' </summary>
    Private Sub CargaClientesDestino()
        Dim Datos As DataSet
        Dim fila As DataRow
        Dim Contador As Integer
        Datos = New DataSet
        TablaDestino.BeginUpdate()
        barra.Minimum = 0
        Contador = 0
        TablaDestino.Items.Clear()
        ConsultaSQL("Select NCliente,Clientes.Nombre AS Cliente,CodContable,Nif,Direccion,Clientes.CPostal,Telefono,Telefono2,Fax,EMail,Poblaciones.Nombre As Poblacion, Provincias.Nombre As Provincia From Clientes LEFT OUTER JOIN " & _
                      " Provincias ON Clientes.NPais = Provincias.NPais AND Clientes.NProvincia = Provincias.Codigo LEFT OUTER JOIN " & _
                          " Poblaciones ON Clientes.NPais = Poblaciones.NPais AND Clientes.NProvincia = Poblaciones.NProvincia AND " & _
                          "  Clientes.NPoblacion = Poblaciones.Codigo LEFT OUTER JOIN " & _
                       " Paises ON Clientes.NPais = Paises.Codigo Order By NCliente", Datos)
        ' Any clients already shown were cleared above, so an empty result leaves the list empty.
        ' Contador restarts at 0 on each reload.
        If Datos.Tables(0).Rows.Count > 0 Then
            barra.Maximum = Datos.Tables(0).Rows.Count
            For Each fila In Datos.Tables(0).Rows
                TablaDestino.Items.Add(ExtraeCampo(fila("NCliente"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Cliente"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Nif"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Direccion"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Poblacion"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Provincia"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("CPostal"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Telefono"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Fax"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("EMail"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(fila("Telefono2"), "", "dd/MM/yy"))
                Contador += 1
                barra.Value = Contador
            Next

        End If
        TablaDestino.EndUpdate()
        barra.Value = 0
    End Sub

    ''' <summary>
    ''' The text is encoded as UTF-16 little-endian and each byte is written as "%XX". Every zero
    ''' byte is dropped. For example, "A" gives bytes 41 00 and returns "%41", and "é" gives E9 00
    ''' and returns "%E9".
    ''' </summary>
    Public Function CodificaUnicode(ByVal texto As String) As String
        Dim encoding As System.Text.Encoding = System.Text.Encoding.Unicode
        Dim chars() As Char = texto.ToCharArray
        Dim bytes() As Byte = encoding.GetBytes(chars)

        Dim sb As New System.Text.StringBuilder

        For i As Integer = 0 To bytes.Length - 1
            Dim hex As String = String.Format("%{0:X2}", bytes(i))
            If Not hex.Equals("%00") Then sb.Append(hex)
        Next

        Return sb.ToString()
    End Function

    Private Sub btnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrir.Click
        If AbrirDirectorio.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtRuta.Text = AbrirDirectorio.SelectedPath
            CargaClientesContaplus(txtRuta.Text)
        End If
    End Sub

    ''' <summary>
    ''' Checking the box ticks every row in the source list and unchecking clears them all. Only
    ''' checked rows are transferred.
    ''' </summary>
    Private Sub chTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chTodos.CheckedChanged
        Dim i As Integer
        If chTodos.Checked Then
            For i = 0 To TablaOrigen.Items.Count - 1
                TablaOrigen.Items.Item(i).Checked = True
            Next
        Else
            For i = 0 To TablaOrigen.Items.Count - 1
                TablaOrigen.Items.Item(i).Checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' The text is rebuilt one character at a time. Each listed source character is replaced by the
    ''' Spanish accented letter, ñ, ç, º or ª on its line, and every other character is copied
    ''' unchanged. Each character is tested against the lines in order, so once a line has replaced
    ''' it, later lines see the new character.
    ''' </summary>
    Private Function ConvCadena(ByVal Texto As String) As String
        Dim Letra, Cadena As String
        Cadena = ""
        For i = 1 To Len(Texto)
            Letra = Mid(Texto, i, 1)
            If Letra = "ß" Then Letra = "á"
            If Letra = "Ú" Then Letra = "é"
            If Letra = "Ý" Then Letra = "í"
            If Letra = "¾" Then Letra = "ó"
            If Letra = "·" Then Letra = "ú"
            If Letra = "┴" Then Letra = "Á"
            If Letra = "╔" Then Letra = "É"
            If Letra = "═" Then Letra = "Í"
            If Letra = "Ë" Then Letra = "Ó"
            If Letra = "┌" Then Letra = "Ú"

            If Letra = "¦" Then Letra = "º"
            If Letra = "¬" Then Letra = "ª"
            If Letra = "Ð" Then Letra = "Ñ"
            If Letra = "±" Then Letra = "ñ"
            If Letra = "Ã" Then Letra = "Ç"
            If Letra = "þ" Then Letra = "ç"
            If Letra = "¦" Then Letra = "´"
            If Letra = "¦" Then Letra = "`"
            Cadena = Cadena & Letra
        Next
        Return Cadena
    End Function

    ''' <summary>
    ''' Doubles every apostrophe so the value can sit inside a quoted SQL literal, for example
    ''' O'Neil becomes O''Neil. Convert.ToString turns Nothing into an empty string.
    ''' </summary>
    Private Function ComillasSQL(ByVal Valor As Object) As String
        Return Replace(Convert.ToString(Valor), "'", "''")
    End Function

    ''' <summary>
    ''' The steps run in this order: confirm, delete all destination clients and their related rows,
    ''' read every delivery address once, then insert each checked source client. The deletes run
    ''' before anything is inserted, so answering Yes loses the old data even if the import later
    ''' fails.
    ''' </summary>
    Private Sub btnTraspasar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTraspasar.Click
        Dim CodCliente As String
        Dim Datos As DataSet, Datos2 As DataSet
        Dim Cliente As ListViewItem
        Dim Contador As Integer
        Dim ValorPoblacion, ValorProvincia As Object
        Dim CodPais As String
        Dim Fila As DataRow
        Dim vista As DataView
        Dim wCodProv, wCodPob As Object
        Dim wCodPais As String


        ' The dialog offers only Yes or No, so returning on No is the only way out before the
        ' deletes.
        If MsgBox("Se va ha proceder a realizar el traspaso de clientes. Se borraran los clientes existentes, ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        CodCliente = ""
        Datos = New DataSet
        Datos2 = New DataSet
        barra.Minimum = 0
        ' The bar counts checked items only, because unchecked rows are never processed.
        barra.Maximum = TablaOrigen.CheckedItems.Count
        Contador = 0
        ValorPoblacion = ""
        ValorProvincia = ""
        CodPais = ""


        'Borramos los clientes existntes
        EjecutaSQL("Delete Clientes", True)
        EjecutaSQL("Delete ContactosCliente", True)
        EjecutaSQL("Delete CuentasBancarias", True)
        EjecutaSQL("Delete DireccionesEntregaCliente", True)

        Dim Datos3 As DataSet

        ' Datos3 starts as Nothing and stays Nothing if ConsultaDBase fails to read Dircli. In
        ' that case the delivery-address step further down is skipped for every client.
        ConsultaDBase("SELECT CCODCLI,CCODPROV,CPTLCLI,CPOBCLI,CIDENDIR,CNOMCOM,CDIRCLI,CTFO1CLI FROM Dircli ", Datos3, txtRuta.Text)


        For Each Cliente In TablaOrigen.CheckedItems
            CodCliente = Cliente.SubItems(0).Text
            ' The province code is normalised to two digits before the lookup, and only country
            ' '001' is searched. For example, "8" goes through Val to 8 and is formatted as "08",
            ' and a blank becomes "00". Province and country are kept as ready-made SQL fragments,
            ' either a quoted literal or the bare word null, so they can be inserted without
            ' further quoting.
            ConsultaSQL("Select Codigo,NPais from Provincias Where Codigo='" & Format(CInt(Val(Cliente.SubItems(5).Text)), "00") & "' And NPais='001'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                CodPais = "'" & ExtraeCampo(Datos.Tables(0).Rows(0)("NPais"), "", "dd/MM/yy") & "'"
                ValorProvincia = "'" & ExtraeCampo(Datos.Tables(0).Rows(0)("Codigo"), "", "dd/MM/yy") & "'"
            Else
                ValorProvincia = "null"
                CodPais = "null"
            End If

            ' The town is matched by postal code first. Only when no town has that code does the
            ' lookup fall back to the trimmed town name. When both fail the value is null, and
            ' when several rows match, the first one is used.
            ConsultaSQL("Select Codigo from Poblaciones Where CPostal='" & ComillasSQL(Cliente.SubItems(6).Text) & "'", Datos2)
            If Datos2.Tables(0).Rows.Count = 0 Then
                ConsultaSQL("Select Codigo from Poblaciones Where Nombre='" & ComillasSQL(Cliente.SubItems(4).Text.Trim) & "'", Datos2)
                If Datos2.Tables(0).Rows.Count > 0 Then
                    ValorPoblacion = "'" & ExtraeCampo(Datos2.Tables(0).Rows(0)("Codigo"), "", "dd/MM/yy") & "'"
                Else
                    ValorPoblacion = "null"
                End If
            Else
                ValorPoblacion = "'" & ExtraeCampo(Datos2.Tables(0).Rows(0)("Codigo"), "", "dd/MM/yy") & "'"
            End If


            ' ImageIndex 31 marks the row as being processed and 32 marks it as inserted. The
            ' DoEvents call after the insert lets the list repaint the change during the loop.
            Cliente.ImageIndex = 31
            ConsultaSQL("Select * from Clientes Where NCliente='" & ComillasSQL(CodCliente) & "'", Datos)
            ' The destination table was emptied above, so a row can be found here only when an
            ' earlier checked item in this same loop had the same code. That item keeps its data,
            ' and this one adds nothing and is only counted.
            If Datos.Tables(0).Rows.Count <= 0 Then
                ' In the name, trade name, address and notes fields, apostrophes are replaced with
                ' "´" instead of doubled, so the stored text differs from the source. The risk
                ' value swaps its decimal comma for a point, so "1500,50" is stored as '1500.50'.
                EjecutaSQL("Insert Into Clientes (" & _
                            "NCliente," & _
                            "Nombre," & _
                            "NombreComercial," & _
                            "Nif," & _
                            "Direccion," & _
                            "CPostal," & _
                            "CodContable," & _
                            "RiesgoMaximo," & _
                            "Telefono," & _
                            "Fax," & _
                            "NPoblacion," & _
                            "NPais," & _
                            "NProvincia," & _
                            "EMail," & _
                            "Telefono2," & _
                            "Observaciones) " & _
                           "Values (" & _
                           "'" & ComillasSQL(CodCliente) & "'," & _
                           "'" & Replace(Cliente.SubItems(1).Text, "'", "´") & "'," & _
                           "'" & Replace(Cliente.SubItems(12).Text, "'", "´") & "'," & _
                           "'" & ComillasSQL(Cliente.SubItems(2).Text) & "'," & _
                           "'" & Replace(Cliente.SubItems(3).Text, "'", "´") & "'," & _
                           "'" & ComillasSQL(Cliente.SubItems(6).Text) & "'," & _
                           "'" & ComillasSQL(Cliente.SubItems(14).Text) & "'," & _
                           "'" & ComillasSQL(Replace(Cliente.SubItems(15).Text, ",", ".")) & "'," & _
                           "'" & ComillasSQL(Cliente.SubItems(7).Text) & "'," & _
                           "'" & ComillasSQL(Cliente.SubItems(8).Text) & "'," & _
                            ValorPoblacion & "," & _
                            CodPais & "," & _
                            ValorProvincia & "," & _
                            "'" & ComillasSQL(Cliente.SubItems(9).Text) & "','" & _
                                  ComillasSQL(Cliente.SubItems(10).Text) & "','" & _
                                  Replace(Cliente.SubItems(11).Text, "'", "´") & _
                            "')", True)
                Cliente.ImageIndex = 32
                Application.DoEvents()
                ' Each client gets at most one contact, always numbered "01", and only when the
                ' source contact field is not empty.
                If Cliente.SubItems(13).Text <> "" Then
                    EjecutaSQL("Insert into ContactosCliente (" & _
                                "NCliente," & _
                                "NContacto," & _
                                "Nombre) values ('" & _
                                ComillasSQL(CodCliente) & "','" & _
                                "01" & "','" & _
                                Replace(Cliente.SubItems(13).Text, "'", "´") & _
                               "')", True)
                End If

                'incluimos la cuenta bancaria
                If Cliente.SubItems(18).Text <> "" Then
                    ' The account is added only when the branch column is filled. DigitoControl
                    ' works from entity, branch and account, and an empty result skips the account
                    ' altogether. When it returns a value, CalculoIBAN also uses it, and the
                    ' account is stored as number "01" with "-" as its name if the bank name is
                    ' blank.
                    Dim Cadena, Cadena2 As String
                    Cadena = DigitoControl(Replace(Cliente.SubItems(17).Text, "'", "´"), Replace(Cliente.SubItems(18).Text, "'", "´"), Replace(Cliente.SubItems(19).Text, "'", "´"))
                    If Cadena <> "" Then
                        Cadena2 = CalculoIBAN(Replace(Cliente.SubItems(17).Text, "'", "´"), Replace(Cliente.SubItems(18).Text, "'", "´"), Cadena, Replace(Cliente.SubItems(19).Text, "'", "´"))
                        EjecutaSQL("Insert into CuentasBancarias (" & _
                                    "NCliente,NCuenta," & _
                                    "Nombre,IBAN," & _
                                    "Entidad,Oficina," & _
                                    "DC,Cuenta" & _
                                   ") values ('" & _
                                    ComillasSQL(CodCliente) & "','01','" & _
                                    IIf(Replace(Cliente.SubItems(16).Text, "'", "´") = "", "-", Replace(Cliente.SubItems(16).Text, "'", "´")) & _
                                   "','" & Cadena2 & "','" & _
                                   Replace(Cliente.SubItems(17).Text, "'", "´") & "','" & Replace(Cliente.SubItems(18).Text, "'", "´") & "','" & Cadena & "','" & Replace(Cliente.SubItems(19).Text, "'", "´") & _
                                  "')", True)
                    End If
                End If

                ' A DataView filtered on CCODCLI selects this client's delivery addresses from the
                ' single Dircli read, so the dBASE file is not queried once per client.
                If Datos3 IsNot Nothing Then
                vista = New DataView(Datos3.Tables(0), "CCODCLI='" & ComillasSQL(CodCliente) & "'", "", DataViewRowState.CurrentRows)

                For Each Fila In vista.ToTable().Rows
                    ' These values are reset for each address so that one address's province or
                    ' town can never carry over to the next.
                    wCodPob = ""
                    wCodProv = ""
                    wCodPais = ""
                    ' The address's province and town are resolved the same way as the client's
                    ' above, with a two-digit province in country '001' and then postal code
                    ' before town name. The results use the same quoted-or-null fragments.
                    ConsultaSQL("Select Codigo,NPais from Provincias Where Codigo='" & Format(CInt(Val(ExtraeCampo(Fila.Item("CCODPROV"), 0, "dd/MM/yy"))), "00") & "' And NPais='001'", Datos)
                    If Datos.Tables(0).Rows.Count > 0 Then
                        wCodPais = "'" & ExtraeCampo(Datos.Tables(0).Rows(0)("NPais"), "", "dd/MM/yy") & "'"
                        wCodProv = "'" & ExtraeCampo(Datos.Tables(0).Rows(0)("Codigo"), "", "dd/MM/yy") & "'"
                    Else
                        wCodProv = "null"
                        wCodPais = "null"
                    End If

                    ConsultaSQL("Select Codigo from Poblaciones Where CPostal='" & ComillasSQL(ExtraeCampo(Fila.Item("CPTLCLI"), "", "dd/MM/yy")) & "'", Datos2)
                    If Datos2.Tables(0).Rows.Count = 0 Then
                        ConsultaSQL("Select Codigo from Poblaciones Where Nombre='" & ComillasSQL(ExtraeCampo(Fila.Item("CPOBCLI"), "", "dd/MM/yy")) & "'", Datos2)
                        If Datos2.Tables(0).Rows.Count > 0 Then
                            wCodPob = "'" & ExtraeCampo(Datos2.Tables(0).Rows(0)("Codigo"), "", "dd/MM/yy") & "'"
                        Else
                            wCodPob = "null"
                        End If
                    Else
                        wCodPob = "'" & ExtraeCampo(Datos2.Tables(0).Rows(0)("Codigo"), "", "dd/MM/yy") & "'"
                    End If

                    'Insertamos direcciones de entrega
                    EjecutaSQL("Insert Into DireccionesEntregaCliente (" & _
                                   "NCliente," & _
                                   "NDireccion," & _
                                   "Nombre, " & _
                                   "Direccion," & _
                                   "CPostal," & _
                                   "Telefono," & _
                                   "NPoblacion," & _
                                   "NPais," & _
                                   "NProvincia" & _
                                   ") " & _
                                   "Values (" & _
                                   "'" & ComillasSQL(CodCliente) & "','" & _
                                   Format(CInt(ExtraeCampo(Fila.Item("CIDENDIR"), 0, "dd/MM/yy")) + 1, "00") & "','" & _
                                   Replace(ExtraeCampo(Fila.Item("CNOMCOM"), "", "dd/MM/yy"), "'", "´") & "','" & _
                                   Replace(ExtraeCampo(Fila.Item("CDIRCLI"), "", "dd/MM/yy"), "'", "´") & "','" & _
                                   ComillasSQL(ExtraeCampo(Fila.Item("CPTLCLI"), "", "dd/MM/yy")) & "','" & _
                                   ComillasSQL(ExtraeCampo(Fila.Item("CTFO1CLI"), "", "dd/MM/yy")) & "'," & _
                                   wCodPob & "," & _
                                   wCodPais & "," & _
                                   wCodProv & ")", True)
                Next
                End If

            End If

            ' The counter also advances for items skipped as duplicates, so the bar still reaches
            ' its maximum.
            Contador += 1
            barra.Value = Contador
        Next

        ' The message appears once the loop has finished, whether or not every item was inserted.
        ' The destination list is then reloaded to show what the tables now hold.
        MsgBox("Importación realizada correctamente", MsgBoxStyle.Information)
        CargaClientesDestino()

    End Sub
End Class
