''' <summary>
''' Dialog that copies supplier records from a dBASE IV `Proveedo` table, in a folder the user
''' picks, into the application's `Proveedores` table. On load the right-hand list (`TablaDestino`)
''' shows the current suppliers. Choosing a folder fills the left-hand list (`TablaOrigen`) through
''' `ConsultaDBase`, with text columns passed through `ConvCadena`. The transfer button first
''' empties `Proveedores` and `ContactosProveedor`. It then inserts each checked source row by
''' reading its subitems by position and finally reloads the destination list. The subitem order
''' built in `CargaProveedoresContaplus` must therefore match the indices read in
''' `btnTraspasar_Click`.
''' </summary>
Public Class dlgImportacionProveedores

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only the destination list is filled on load; the source list stays empty until a folder is
    ''' chosen with `btnAbrir`.
    ''' </summary>
    Private Sub dlgImportacionProveedores_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargaProveedoresDestino()
    End Sub

    ''' <summary>
    ''' Builds one source row per supplier with a fixed column layout. Index 0 is the code, then 1
    ''' name, 2 NIF, 3 address, 4 town, 5 province (always blank), 6 postal code, 7 phone, 8 fax, 9
    ''' email, 10 second phone, 11 sub-account and 12 contact person, followed by seven empty
    ''' columns.
    ''' </summary>
    Private Sub CargaProveedoresContaplus(ByVal Ruta As String)
        Dim Datos As DataSet
        Dim Reg As DataRow

        ' The check uses the text box rather than `Ruta`; both hold the same path when called from
        ' `btnAbrir_Click`.
        If Not System.IO.Directory.Exists(txtRuta.Text) Then
            MsgBox("Debe indicar un directorio valido de base de datos")
            txtRuta.Focus()
            Exit Sub
        End If
        ' `BeginUpdate` suspends list repainting while rows are added, and the matching
        ' `EndUpdate` at the end redraws once.
        TablaOrigen.BeginUpdate()
        Datos = New DataSet
        barra.Minimum = 0

        TablaOrigen.Items.Clear()
        ' The dBASE provider treats the folder as the database, so `Proveedo` names a table file
        ' inside the chosen folder.
        ConsultaDBase("SELECT CCODPRO,CNOMPRO,CDIRPRO,CPOBPRO,CPTLPRO,CTFO1PRO,CTFO2PRO,CPERCONT,CFAX,CNIFDNI,EMAIL,CSUBCTA " & _
        "FROM Proveedo ORDER BY CCODPRO ", Datos, Ruta)
        ' `ConsultaDBase` replaces `Datos` only when `Fill` succeeds. After a failure this is
        ' still the empty DataSet created above, with zero tables, and the loop is skipped.
        If Datos.Tables.Count > 0 Then
            barra.Maximum = Datos.Tables(0).Rows.Count
            Dim n As Integer = 0
            For Each Reg In Datos.Tables(0).Rows
                TablaOrigen.Items.Add(ExtraeCampo(Reg("CCODPRO"), "", "dd/MM/yy"))
                ' Name, address, town, email and contact pass through `ConvCadena` to replace
                ' mis-encoded accented letters; codes, NIF and phone numbers are copied as read.
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo((Reg("CNOMPRO")), "", "dd/MM/yy")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo((Reg("CNIFDNI")), "", "dd/MM/yy"))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo((Reg("CDIRPRO")), "", "dd/MM/yy")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(Reg("CPOBPRO"), "", "dd/MM/yy")))
                ' The blank province column keeps later columns at the same indices as
                ' `TablaDestino`, where index 5 is `Provincia`.
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add("")
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo((Reg("CPTLPRO")), "", "dd/MM/yy"))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo((Reg("CTFO1PRO")), "", "dd/MM/yy"))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo((Reg("CFAX")), "", "dd/MM/yy"))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo(Reg("EMAIL"), "", "dd/MM/yy")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg("CTFO2PRO"), "", "dd/MM/yy"))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ExtraeCampo((Reg("CSUBCTA")), "", "dd/MM/yy"))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add(ConvCadena(ExtraeCampo((Reg("CPERCONT")), "", "dd/MM/yy")))
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add("")
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add("")
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add("")
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add("")
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add("")
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add("")
                TablaOrigen.Items(TablaOrigen.Items.Count - 1).SubItems.Add("")

                n = n + 1
                ' The progress bar counts rows: with 250 suppliers, `Maximum` is 250 and `Value`
                ' steps 1..250, then resets to 0 below.
                barra.Value = n
            Next

        End If
        barra.Value = 0
        TablaOrigen.EndUpdate()
    End Sub

    ''' <summary>
    ''' Runs a read-only query against a dBASE IV folder through the Jet OLE DB provider and returns
    ''' the filled DataSet through the `ByRef` parameter. On any error it shows a message and leaves
    ''' `Datos` untouched.
    ''' </summary>
    Public Sub ConsultaDBase(ByVal Consulta As String, ByRef Datos As DataSet, ByVal RutaArchivo As String)
        Dim Tabla As New DataSet
        Dim cn As New System.Data.OleDb.OleDbConnection
        Dim Cadena As String
        Dim cmb As OleDb.OleDbCommandBuilder
        Dim ad As OleDb.OleDbDataAdapter
        Dim Ds As DataSet

        'cadena para leer dbase4
        Cadena = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & RutaArchivo & ";" & _
        "Extended Properties=dBASE IV;User ID=Admin;Password="

        Ds = New DataSet

        Try
            cn = New System.Data.OleDb.OleDbConnection(Cadena)

        Catch ex As Exception
            MessageBox.Show("Error al crear la conexión:" & vbCrLf & ex.Message)
            Exit Sub
        End Try

        ' `Open` sits outside both `Try` blocks, so a connection failure propagates to the caller
        ' instead of showing a message.
        cn.Open()
        ad = New OleDb.OleDbDataAdapter(Consulta, cn)
        cmb = New OleDb.OleDbCommandBuilder(ad)

        ' `AddWithKey` makes `Fill` also load primary-key and schema information for the result
        ' table.
        ad.MissingSchemaAction = MissingSchemaAction.AddWithKey
        Try
            ad.Fill(Tabla)
            Datos = Tabla
        Catch ex As Exception
            MessageBox.Show("Error en Fill:" & vbCrLf & ex.Message)
            Exit Sub
        Finally
            ' The connection is disposed whether `Fill` succeeds or fails.
            cn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Reloads `TablaDestino` from the application's `Proveedores` table in supplier-number order;
    ''' it is called on load and after each transfer.
    ''' </summary>
    Private Sub CargaProveedoresDestino()
        Dim Datos As New DataSet
        Dim Reg As DataRow

        TablaDestino.BeginUpdate()
        barra.Minimum = 0
        Dim n As Integer = 0
        TablaDestino.Items.Clear()
        ConsultaSQL("Select NProveedor,Proveedores.Nombre AS Proveedor,CodContable,Cif,Direccion,Proveedores.CPostal,Telefono,Telefono2,Fax,EMail, Poblacion,  Provincia,Pais From Proveedores Order By NProveedor", Datos)
        ' Unlike the source loader, this reads `Tables(0)` without checking the table count.
        If Datos.Tables(0).Rows.Count > 0 Then
            barra.Maximum = Datos.Tables(0).Rows.Count
            For Each Reg In Datos.Tables(0).Rows
                TablaDestino.Items.Add(ExtraeCampo(Reg("NProveedor"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg("Proveedor"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg("Cif"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg("Direccion"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg("Poblacion"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg("Provincia"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg("CPostal"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg("Telefono"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg("Fax"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg("EMail"), "", "dd/MM/yy"))
                TablaDestino.Items(TablaDestino.Items.Count - 1).SubItems.Add(ExtraeCampo(Reg("Telefono2"), "", "dd/MM/yy"))
                n = n + 1
                barra.Value = n
            Next
        End If
        TablaDestino.EndUpdate()
        barra.Value = 0
    End Sub

    Private Sub btnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrir.Click
        If AbrirDirectorio.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtRuta.Text = AbrirDirectorio.SelectedPath
            CargaProveedoresContaplus(txtRuta.Text)
        End If
    End Sub

    ''' <summary>
    ''' Sets every source row's check mark to match the "all" checkbox; rows loaded later are not
    ''' affected until it is toggled again.
    ''' </summary>
    Private Sub chTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chTodos.CheckedChanged
        Dim n As Integer
        If chTodos.Checked Then
            For n = 0 To TablaOrigen.Items.Count - 1
                TablaOrigen.Items(n).Checked = True
            Next
        Else
            For n = 0 To TablaOrigen.Items.Count - 1
                TablaOrigen.Items(n).Checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the text one character at a time and swaps each listed symbol for the accented
    ''' Spanish letter or ordinal sign it stands for in the source data. Characters not listed are
    ''' copied unchanged, and empty text returns "".
    ''' </summary>
    Private Function ConvCadena(ByVal Texto As String) As String
        Dim CadenaNueva As String = ""
        Dim Letra As String
        Dim pos As Integer
        For pos = 1 To Len(Texto)
            Letra = Mid(Texto, pos, 1)
            ' The tests are sequential, so once a character has been replaced, later tests compare
            ' against the new value.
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

            CadenaNueva = CadenaNueva + Letra
        Next

        Return CadenaNueva
    End Function

    ''' <summary>
    ''' Replaces the whole supplier table with the checked source rows, after one confirmation.
    ''' </summary>
    Private Sub btnTraspasar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTraspasar.Click
        Dim CodigoImportado As String
        Dim RsClientes As DataSet
        Dim RsCuenta As DataSet
        Dim lista As ListViewItem
        Dim cont As Integer

        If MsgBox("Se va ha proceder a realizar el traspaso de Proveedores. Se eliminaran todos los proveedores, ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        CodigoImportado = ""

        RsClientes = New DataSet
        RsCuenta = New DataSet

        barra.Minimum = 0
        barra.Maximum = TablaOrigen.CheckedItems.Count

        cont = 0
        Dim Domicilio As Object = ""
        Dim Poblacion As Object = ""
        Dim CodigoPostal As String = ""

        ' Both tables are emptied before any insert, so unchecked suppliers and their existing
        ' contacts are lost.
        EjecutaSQL("Delete Proveedores", True, Nothing, Nothing)
        EjecutaSQL("Delete ContactosProveedor", True, Nothing, Nothing)

        For Each lista In TablaOrigen.CheckedItems
            CodigoImportado = lista.SubItems(0).Text
            lista.ImageIndex = 31
            ' Quotes are doubled so the code can be embedded in the SQL literal.
            ConsultaSQL("Select * from Proveedores Where NProveedor='" & Replace(CodigoImportado, "'", "''") & "'", RsClientes)
            ' The tables were just emptied, so this finds a row only when an earlier checked item
            ' had the same code; such duplicates are skipped and only the first is kept.
            If RsClientes.Tables(0).Rows.Count <= 0 Then
                ' Fields are taken by position from the layout above. Apostrophes are doubled in
                ' codes and numbers but replaced with "´" in name, address, town and province.
                ' Address is cut to 50 characters and both phones to 20. `Pais` is always
                ' 'ESPAÑA'.
                EjecutaSQL("Insert Into Proveedores " & _
                           "(NProveedor,Nombre,Cif,Direccion,CPostal,CodContable,Telefono,Fax,Poblacion,Pais," & _
                           "Provincia,EMail,Telefono2) " & _
                           "Values ('" & Replace(CodigoImportado, "'", "''") & "','" & Replace(lista.SubItems(1).Text, "'", "´") & "','" & Replace(lista.SubItems(2).Text, "'", "''") & "','" & _
                           Mid(Replace(lista.SubItems(3).Text, "'", "´"), 1, 50) & "','" & _
                           Replace(lista.SubItems(6).Text, "'", "''") & "','" & Replace(lista.SubItems(11).Text, "'", "''") & "','" & Replace(Mid(lista.SubItems(7).Text, 1, 20), "'", "''") & "','" & _
                           Replace(lista.SubItems(8).Text, "'", "''") & "','" & Replace(lista.SubItems(4).Text, "'", "´") & "','ESPAÑA','" & _
                           Replace(lista.SubItems(5).Text, "'", "´") & "','" & _
                           Replace(lista.SubItems(9).Text, "'", "''") & "','" & Replace(Mid(lista.SubItems(10).Text, 1, 20), "'", "''") & "')", True, Nothing, Nothing)
                lista.ImageIndex = 32
                ' `DoEvents` lets the list repaint the changed icon and the progress bar during
                ' the loop.
                System.Windows.Forms.Application.DoEvents()
                If lista.SubItems(12).Text <> "" Then
                    ' At most one contact per supplier is created, always with number '01', taken
                    ' from subitem 12.
                    EjecutaSQL("Insert into ContactosProveedor (NProveedor,NContacto,Nombre) values ('" & Replace(CodigoImportado, "'", "''") & "','01','" & Replace(lista.SubItems(12).Text, "'", "´") & "')", True, Nothing, Nothing)
                End If

            End If
            ' The counter advances for skipped duplicates too, so the bar always reaches the
            ' number of checked items.
            cont = cont + 1
            barra.Value = cont
        Next
        MsgBox("Importación realizada correctamente", MsgBoxStyle.Information)

        ' Reloading shows the suppliers as they are now stored, not as they appear in the source
        ' list.
        CargaProveedoresDestino()
    End Sub


End Class
