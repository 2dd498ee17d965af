' Lets the user pick a semicolon-separated text file, shows its rows in the Lista list view, and
' writes the barcodes of the checked rows into StockArticulos. btnAbrir_Click fills the list
' through CargaArticulosOrigen, which puts each row's first four fields in subitems 1 to 4
' (reference, size, color, barcode). btnTraspasar_Click later reads those same subitem positions,
' so the list layout links loading to transferring. For each checked row, the article is looked up
' by reference and its size and color groups are reconciled with those of the row's size and
' color; only then is the stock row updated or inserted. ImportarExcel and ConsultaAccess read Jet
' OLE DB sources, and ImportarExcel rebuilds the list's columns from the sheet instead of using
' the four-field layout.
Imports System.IO
Imports System.Data.SqlClient
Imports System.Data.OleDb

Public Class dlgImportacionEAN2
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub dlgImportacionEAN2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When the module runs without sizes and colors, the size and color columns (subitems 2
        ' and 3) are collapsed to zero width; their values are still loaded and still read by the
        ' transfer.
        If moduloSinTallaColor Then
            Lista.Columns(2).Width = 0
            Lista.Columns(3).Width = 0
        End If

    End Sub

    ''' <summary>
    ''' Fills Lista from the file named in txtRuta, not from the Ruta argument. Each kept line
    ''' becomes one item whose text is its 1-based position among the non-blank lines, so a file
    ''' with a blank line between two data lines yields items 1 and 2, not 1 and 3.
    ''' </summary>
    Private Sub CargaArticulosOrigen(ByVal Ruta As String)
        Dim i As Integer
        Dim linea As String
        Dim ruta1 As String

        ' File.Exists returns False for an empty path, so a blank text box stops here before the
        ' list is touched.
        If Not File.Exists(txtRuta.Text) Then
            MsgBox("Debe indicar un archivo valido de base de datos")
            txtRuta.Focus()
            Exit Sub
        End If

        Lista.BeginUpdate()
        Lista.Items.Clear()

        If txtRuta.Text = "" Then
            MsgBox("Debe especificar un fichero para importar", MsgBoxStyle.Information)
            Exit Sub
        End If

        ruta1 = txtRuta.Text

        ' Importación del archivo CSV al Array "lineas"
        ' Apertura del archivo
        Dim fich As New FileStream(ruta1, FileMode.Open)
        Dim lector As New StreamReader(fich)
        ' lineas starts with one slot and grows by one after each stored line, so the array always
        ' ends with an unfilled Nothing slot; the Is Nothing test in the loop below skips it.
        Dim lineas(0) As String
        i = 1

        ' Lectura completa del archivo CSV
        ' Bucle que recorre las filas del archivo

        Do While lector.Peek > -1
            linea = lector.ReadLine
            ' Comparing a String with Nothing in VB treats Nothing as an empty string, so this
            ' keeps every line that is neither empty nor exactly one tab character.
            If linea <> Nothing And linea <> "" And linea <> vbTab Then
                lineas(lineas.GetLength(0) - 1) = linea
                ReDim Preserve lineas(lineas.GetLength(0))
            End If
            i = i + 1

        Loop
        fich.Close()

        For j = 0 To lineas.Length - 1

            ' Only the first four fields are shown; a line such as "R1;M;Red;1234;x" keeps R1, M,
            ' Red and 1234 and drops x.
            If Not lineas(j) Is Nothing AndAlso lineas(j).Split(";").Length >= 4 Then
                Lista.Items.Add(j + 1)
                ' Lines with fewer than four ';' fields are skipped.
                Lista.Items(Lista.Items.Count - 1).SubItems.Add(lineas(j).Split(";")(0))
                Lista.Items(Lista.Items.Count - 1).SubItems.Add(lineas(j).Split(";")(1))
                Lista.Items(Lista.Items.Count - 1).SubItems.Add(lineas(j).Split(";")(2))
                Lista.Items(Lista.Items.Count - 1).SubItems.Add(lineas(j).Split(";")(3))
            End If
        Next

        Lista.EndUpdate()
    End Sub

    ''' <summary>
    ''' Loads every row of the sheet or range tabla from an Excel workbook into Lista, replacing its
    ''' columns with a "&gt;" index column plus one 120-wide column per data column. After this, the
    ''' subitems 1 to 4 read by btnTraspasar_Click are simply the first four sheet columns, whatever
    ''' they hold.
    ''' </summary>
    Public Sub ImportarExcel(ByVal PrmPathExcelFile As String, ByVal tabla As String)
        Dim cnn As New OleDbConnection
        Dim DTRef As New DataTable
        Try

            cnn = New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & PrmPathExcelFile & " " & "';" & "Extended Properties=Excel 8.0;")

            ' Display all records
            Dim sql = "select * from [" & tabla & "]"
            Dim DACRef As New OleDbDataAdapter(sql, cnn)

            'When Columns names contains "." (Example: abc.col1), the table name is replaced with "Table": Table.[abc.col1]
            DACRef.TableMappings.Add("Table", "Tabla")

            Dim DTSRef As New DataSet
            ' Fill opens and closes the connection itself, so no explicit Open is needed.
            DACRef.Fill(DTSRef)


            Lista.Items.Clear()
            Lista.Columns.Clear()

            Dim Columnas As New ArrayList
            Dim Columna As Integer = 0

            Lista.Columns.Add(">", 60)

            'Añadimos los Nombres de las Columnas
            For Each Col As DataColumn In DTSRef.Tables(0).Columns


                Lista.Columns.Add(Col.ColumnName, 120)
                Columna = Columna + 1

            Next

            Dim i As Integer = 0

            'Añadimos los valores
            For Each Fila As DataRow In DTSRef.Tables(0).Rows
                ' Item text here is a 0-based row index, unlike the 1-based numbering in
                ' CargaArticulosOrigen.
                Lista.Items.Add(i)
                'Recorremos las columnas
                i = i + 1
                For Columna = 0 To DTSRef.Tables(0).Columns.Count - 1
                    ' DBNull cells become empty strings so every row gets one subitem per column
                    ' and the values stay under their headers.
                    If Not IsDBNull(Fila(Columna)) Then
                        Lista.Items(Lista.Items.Count - 1).SubItems.Add(Fila(Columna))
                    Else
                        Lista.Items(Lista.Items.Count - 1).SubItems.Add("")
                    End If
                    'añadimos los datos de la columna
                Next
            Next

            cnn.Close()
        Catch ex As Exception
            ' Any failure, from the connection to a bad table name, ends in this same message;
            ' rows already added before the failure stay in the list.
            MsgBox("Error en la lectura del fichero, compruebe que existe", MsgBoxStyle.Exclamation)
            cnn.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Runs Consulta against the Access file at RutaArchivo and hands the result back through
    ''' Datos.
    ''' </summary>
    Public Sub ConsultaAccess(ByVal Consulta As String, ByRef Datos As DataSet, ByVal RutaArchivo As String)
        Dim DatosAux As New DataSet


        Dim adaptador As OleDbDataAdapter
        Dim conexion As OleDbConnection
        Dim conexionStr As String
        Dim CBCRef As OleDbCommandBuilder

        conexionStr = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data source=" & RutaArchivo

        Dim Tablas As New DataSet

        Try
            conexion = New OleDbConnection(conexionStr)
        Catch ex As Exception
            MessageBox.Show("Error al crear la conexión:" & vbCrLf & ex.Message)
            Exit Sub
        End Try
        ' Open sits outside both Try blocks, so a file that cannot be opened raises to the caller
        ' instead of showing a message.
        conexion.Open()

        adaptador = New OleDbDataAdapter(Consulta, conexion)
        CBCRef = New OleDbCommandBuilder(adaptador)
        ' AddWithKey also loads primary key information into the filled tables.
        adaptador.MissingSchemaAction = MissingSchemaAction.AddWithKey

        Try
            adaptador.Fill(DatosAux)
            ' Datos is replaced only after Fill succeeds, so on an error the caller keeps the
            ' DataSet it passed in.
            Datos = DatosAux
        Catch ex As Exception
            MessageBox.Show("Error en Fill:" & vbCrLf & ex.Message)
        Finally
            conexion.Close()
        End Try
    End Sub

    Private Sub btnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrir.Click
        'Si el usuario ha pulsado Aceptar mostramos el archivo seleccionado en el Cuadro de texto
        If Abrir.ShowDialog = DialogResult.OK Then
            txtRuta.Text = Abrir.FileName
            ' Loading starts as soon as a file is chosen in the dialog.
            CargaArticulosOrigen(txtRuta.Text)
        End If
    End Sub

    Private Sub chTodos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chTodos.CheckedChanged
        Dim i As Integer
        Dim t As Integer

        ' Sets the check box of every item to match chTodos, so the transfer works on all rows
        ' when it is checked.
        If chTodos.Checked Then
            For i = 0 To Lista.Items.Count - 1
                Lista.Items(i).Checked = True
            Next
        Else
            For t = 0 To Lista.Items.Count - 1
                Lista.Items(t).Checked = False
            Next
        End If
    End Sub

    ''' <summary>
    ''' Writes the barcode in subitem 4 of each checked row into StockArticulos, for the article
    ''' whose Referencia equals subitem 1, at the size in subitem 2 and the color in subitem 3. Rows
    ''' are skipped without notice if their article is not found, if their size exceeds 5 or their
    ''' color exceeds 20 characters, or if their groups do not match; the final message appears
    ''' either way.
    ''' </summary>
    Private Sub btnTraspasar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTraspasar.Click
        Dim Articulo As ListViewItem
        Dim i As Integer
        Dim NArticulo As String
        Dim GrupoTallasArt As String
        Dim GrupoColoresArt As String
        Dim GrupoTallasTallas As String
        Dim GrupoColoresColores As String

        If MsgBox("Se va ha proceder a realizar el traspaso de códigos de barras para artículos, ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If

        ' The bar advances once per checked row, skipped or not, so it always ends at its maximum.
        barra.Maximum = Lista.CheckedItems.Count
        i = 0
        barra.Value = 0

        For Each Articulo In Lista.CheckedItems
            ' The same Datos is passed to every ConsultaSQL call in this iteration, and each
            ' result is read from Tables(0) right after its query, so the code relies on each call
            ' leaving its own result there.
            Dim Datos As New DataSet

            ConsultaSQL("Select * from Articulos Where Referencia='" & EscapaComillas(Articulo.SubItems(1).Text) & "'", Datos)

            If Datos.Tables(0).Rows.Count > 0 Then
                NArticulo = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NArticulo"), "", "dd/MM/yy")

                GrupoTallasArt = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NGrupoTallas"), "", "dd/MM/yy")
                GrupoColoresArt = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NGrupoColores"), "", "dd/MM/yy")

                If Articulo.SubItems(2).Text.Length <= 5 And Articulo.SubItems(3).Text.Length <= 20 Then

                    ConsultaSQL("Select NGrupoTallas From Tallas Where Talla='" & EscapaComillas(Articulo.SubItems(2).Text) & "'", Datos)

                    If Datos.Tables(0).Rows.Count > 0 Then
                        GrupoTallasTallas = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NGrupoTallas"), "", "dd/MM/yy")
                    Else
                        GrupoTallasTallas = ""
                    End If

                    ConsultaSQL("Select NGrupoColores From Colores Where Color='" & EscapaComillas(Articulo.SubItems(3).Text) & "'", Datos)

                    If Datos.Tables(0).Rows.Count > 0 Then
                        GrupoColoresColores = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NGrupoColores"), "", "dd/MM/yy")

                    Else
                        GrupoColoresColores = ""
                    End If

                    Dim Tallas As Boolean = False
                    Dim Colores As Boolean = False


                    'Si el articulo tiene a null las tallas y la talla para la que vamos a introducir el codigo de barras tiene grupos de tallas, modificamos el articulo y le damos el mismo grupo.
                    If GrupoTallasArt = "" And GrupoTallasTallas <> "" Then

                        ' Besides the group, the Tallas column is set to 'True'; the color branch
                        ' below only sets the group.
                        EjecutaSQL("Update Articulos set Tallas='True',NGrupoTallas='" & GrupoTallasTallas & "' Where NArticulo='" & NArticulo & "'", True, Nothing, Nothing)
                        Tallas = True

                    Else
                        ' Worked cases: an article group "2" with a size group "3" gives False,
                        ' and the row is skipped. When both are empty, as when no Tallas row
                        ' matched and the article has no group, the result is True.
                        If GrupoTallasArt = GrupoTallasTallas Then
                            Tallas = True
                        Else
                            Tallas = False
                        End If
                    End If

                    'Si el articulo tiene a null los colores y el color para el que vamos a introducir el codigo de barras tiene grupos de colores, modificamos el articulo y le damos el mismo grupo.
                    If GrupoColoresArt = "" And GrupoColoresColores <> "" Then
                        ' Datos still holds the Colores result here, and since GrupoColoresColores
                        ' is not empty that result has a row, so the value written equals
                        ' GrupoColoresColores.
                        EjecutaSQL("Update Articulos set NGrupoColores='" & ExtraeCampo(Datos.Tables(0).Rows(0).Item("NGrupoColores"), "", "dd/MM/yy") & "' Where NArticulo='" & NArticulo & "'", True, Nothing, Nothing)
                        Colores = True
                    Else
                        If GrupoColoresArt = GrupoColoresColores Then
                            Colores = True
                        Else
                            Colores = False
                        End If
                    End If

                    If Tallas = True And Colores = True Then

                        ' An empty size or color is matched with IS NULL rather than = '', so rows
                        ' without size or color are found; the update and insert below build the
                        ' same conditions and values.
                        ConsultaSQL("Select * from StockArticulos Where NArticulo='" & NArticulo & "' and Talla" & IIf(Articulo.SubItems(2).Text = "", " is null ", "='" & EscapaComillas(Articulo.SubItems(2).Text) & "'") & " and Color" & IIf(Articulo.SubItems(3).Text = "", " is null ", "='" & EscapaComillas(Articulo.SubItems(3).Text) & "'") & "", Datos)

                        If Datos.Tables(0).Rows.Count > 0 Then
                            EjecutaSQL("Update StockArticulos set CodBarras='" & EscapaComillas(Articulo.SubItems(4).Text) & "' Where NArticulo='" & NArticulo & "' and Talla" & IIf(Articulo.SubItems(2).Text = "", " is null ", "='" & EscapaComillas(Articulo.SubItems(2).Text) & "'") & " and Color" & IIf(Articulo.SubItems(3).Text = "", " is null ", "='" & EscapaComillas(Articulo.SubItems(3).Text) & "'") & "", True, Nothing, Nothing)
                        Else
                            ' A new stock row stores the code with the check digit appended, so 12
                            ' digits become 13. A code of any other length is stored as read.
                            ' The update branch above stores the code
                            ' exactly as read.
                            EjecutaSQL("Insert into StockArticulos (NArticulo,Talla,Color,StockAct,StockMin,CodBarras) values ('" & NArticulo & "'," & IIf(Articulo.SubItems(2).Text = "", "null", "'" & EscapaComillas(Articulo.SubItems(2).Text) & "'") & "," & IIf(Articulo.SubItems(3).Text = "", "null", "'" & EscapaComillas(Articulo.SubItems(3).Text) & "'") & ",'0','0','" & EscapaComillas(Articulo.SubItems(4).Text) & Trim(CalculaEAN13(Articulo.SubItems(4).Text)) & "')", True, Nothing, Nothing)

                        End If

                    End If
                End If
            End If

            i = i + 1
            barra.Value = i
        Next

        MsgBox("Importación realizada correctamente", MsgBoxStyle.Information)


    End Sub

    ''' <summary>
    ''' Computes one check digit by weighting the characters 1,3,1,3… from the left for 12 digits
    ''' and 3,1,3,1… from the left for 7 digits. Any code that
    ''' is not 7 or 12 characters long after trimming returns " ". Example: "400638133393" gives a
    ''' weighted sum of 89, last digit 9, so the check digit is 10-9 = 1.
    ''' </summary>
    Private Function CalculaEAN13(ByVal codigo As String) As String
        Dim mult As String
        Dim Ctrl As Integer
        Dim Suma As Integer

        CalculaEAN13 = " "
        codigo = Trim(codigo)
        If Len(codigo) <> 7 And Len(codigo) <> 12 Then Exit Function
        mult = If(Len(codigo) = 7, "3131313", "131313131313")
        Ctrl = 0
        For a = 1 To Len(codigo)
            ' Val of a non-digit character is 0, so letters add nothing to the sum rather than
            ' raising an error.
            Ctrl = Ctrl + Val(Mid(codigo, a, 1)) * Val(Mid(mult, a, 1))
        Next
        ' Str puts a leading space before a positive number and Right takes the last character, so
        ' Suma is the sum's last digit, the same as Ctrl Mod 10.
        Suma = Val(Microsoft.VisualBasic.Right(Str(Ctrl), 1))
        ' A last digit of 0 leaves the check digit at 0 instead of 10; for example, a sum of 90
        ' gives 0.
        If Suma > 0 Then Suma = 10 - Suma
        CalculaEAN13 = Trim(Str(Suma))
    End Function

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal; for example,
    ''' O'Neil becomes O''Neil.
    ''' </summary>
    Private Function EscapaComillas(ByVal texto As String) As String
        Return Replace(texto, "'", "''")
    End Function

End Class
