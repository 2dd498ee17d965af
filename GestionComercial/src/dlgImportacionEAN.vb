' Loads a semicolon-separated text file of article barcodes into the Lista grid, proposes a size
' group and a colour group for each line from the database, and on transfer writes the ticked
' rows' barcodes into StockArticulos. btnAbrir picks the file and calls CargaArticulosOrigen,
' which refills the GrupoTallas and GrupoColores item lists and the grid rows. The user then ticks
' rows, singly or through chTodos, and may change the proposed groups before btnTraspasar_Click
' reads the grid back. Grid cells are read by position throughout: 0 tick, 1 line number, 2
' reference, 3 size, 4 colour, 5 barcode, 6 size group, 7 colour group. Group cells hold text of
' the form "Nombre - N", and the transfer parses N back out of that text, while ImportarExcel and
' ConsultaAccess are separate OLE DB readers for Excel sheets and Access files.
Imports System.Data.OleDb
Imports System.IO

Imports Controles


Public Class dlgImportacionEAN

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
    End Sub
    
    ''' <summary>
    ''' When moduloSinTallaColor is True, the size and colour columns (cells 3 and 4) are only
    ''' hidden; CargaArticulosOrigen still fills them and the transfer still reads them.
    ''' </summary>
    Private Sub dlgImportacionEAN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
         If moduloSinTallaColor = True Then
            Lista.Columns(3).Visible = False
            Lista.Columns(4).Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil; every value taken from the grid or file goes through here before being
    ''' concatenated into SQL.
    ''' </summary>
    Private Function EscapaComillas(ByVal valor As String) As String
        Return Replace(valor, "'", "''")
    End Function

    ''' <summary>
    ''' Rebuilds the grid from the file named in txtRuta: it reads the non-blank lines into lineas,
    ''' reloads both group lists, then adds one row per line with at least four fields and fills
    ''' that row's group cells by database lookup.
    ''' </summary>
    Private Sub CargaArticulosOrigen(ByVal Ruta As String)
        Dim fichero As FileStream
        Dim DatVal As DataSet
        Dim DatValTallas As DataSet
        Dim DatValColores As DataSet
        Dim Datos As StreamReader
        Dim row As DataRow
        Dim leertxt As String
        Dim i As Integer
        Dim Ruta1 As String
        Dim lineas() As String
        Dim j As Integer


        'Se comprueba que exista el fichero que se va a importar
        If Not System.IO.File.Exists(txtRuta.Text) Then
            MsgBox("Debe indicar un archivo valido de base de datos")
            txtRuta.Focus()
            Exit Sub
        End If

        'Se borran los datos de la lista
        Lista.Rows.Clear()

        If txtRuta.Text = "" Then
            MsgBox("Debe especificar un fichero para importar", MsgBoxStyle.Information)
            Exit Sub
        End If

        Ruta1 = txtRuta.Text

        '------ APERTURA FICHERO ORIGEN

        fichero = New FileStream(Ruta1, FileMode.Open)
        Datos = New StreamReader(fichero)

        ' lineas always keeps one spare slot at the end: each kept line fills the last slot and
        ' the array then grows by one, so two non-blank lines give a length of 3 with the last
        ' element left Nothing, which the IsNot Nothing test in the row loop skips.
        ReDim lineas(0)
        j = 1
        While Datos.Peek() > -1
            leertxt = Datos.ReadLine()
            ' Lines that are empty or consist of a single tab are dropped here and never get a
            ' grid row.
            If leertxt <> Nothing And leertxt <> "" And leertxt <> vbTab Then
                lineas(lineas.GetLength(0) - 1) = leertxt
                ReDim Preserve lineas(lineas.GetLength(0))
            End If

            j = j + 1
        End While

        fichero.Close()

        Dim arti As Integer

        DatVal = New DataSet
        GrupoTallas.Items.Clear()
        ' Each group list is refilled with " - Seleccione - " first, then one "Nombre -
        ' NGrupoTallas" entry per group, which is the same text form later written into cells 6
        ' and 7.
        ConsultaSQL("Select * from GruposTallas", DatVal)
        GrupoTallas.Items.Add(" - Seleccione - ")
        For Each row In DatVal.Tables(0).Rows
            GrupoTallas.Items.Add(ExtraeCampo(row("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(row("NGrupoTallas"), "", "dd/MM/yy"))
        Next

        GrupoColores.Items.Clear()
        ' DatVal is reused for the colour groups and again for the fallback lookups inside the row
        ' loop.
        ConsultaSQL("Select * from GruposColores", DatVal)
        GrupoColores.Items.Add(" - Seleccione - ")
        For Each row In DatVal.Tables(0).Rows
            GrupoColores.Items.Add(ExtraeCampo(row("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(row("NGrupoCOlores"), "", "dd/MM/yy"))
        Next


        DatValColores = New DataSet
        DatValTallas = New DataSet

        'Se leen todas las lineas del fichero de origen
        For arti = 0 To lineas.Length - 1

            If lineas(arti) IsNot Nothing AndAlso lineas(arti).Split(";").Length >= 4 Then
                ' Cell 1 gets arti + 1, the position among kept non-blank lines, so when the file
                ' has blank lines these numbers differ from the file's line numbers.
                Lista.Rows.Add()

                'Se cargan los datos del articulo actual en la lista
                Lista.Rows(Lista.Rows.Count - 1).Cells(1).Value = CStr(arti + 1)
                ' Each kept line has at least four ';'-separated fields: reference, size,
                ' colour, barcode. Shorter lines are skipped.
                Lista.Rows(Lista.Rows.Count - 1).Cells(2).Value = lineas(arti).Split(";")(0)
                Lista.Rows(Lista.Rows.Count - 1).Cells(3).Value = lineas(arti).Split(";")(1)
                Lista.Rows(Lista.Rows.Count - 1).Cells(4).Value = lineas(arti).Split(";")(2)
                Lista.Rows(Lista.Rows.Count - 1).Cells(5).Value = lineas(arti).Split(";")(3)
               
                
                ' The size group is chosen in two steps: first a group that contains this size and
                ' is also the group of the article with this reference; failing that, the first
                ' group anywhere containing the size; otherwise the cell shows " - Seleccione - ".
                ' Example: size M present in groups 2 and 5, with the article on group 5, yields
                ' "Nombre - 5" from this first query.
                ConsultaSQL(" SELECT     Tallas.NGrupoTallas, GruposTallas.Nombre " & _
                         " FROM         Tallas INNER JOIN  GruposTallas ON Tallas.NGrupoTallas = GruposTallas.NGrupoTallas INNER JOIN " & _
                         " Articulos ON Tallas.NGrupoTallas = Articulos.NGrupoTallas AND GruposTallas.NGrupoTallas = Articulos.NGrupoTallas " & _
                         " WHERE     (Tallas.Talla = '" & EscapaComillas(lineas(arti).Split(";")(1)) & "') AND (Articulos.Referencia = '" & EscapaComillas(lineas(arti).Split(";")(0)) & "') ", DatValTallas)
                If DatValTallas.Tables(0).Rows.Count > 0 Then
                    Lista.Rows(Lista.Rows.Count - 1).Cells(6).Value = ExtraeCampo(DatValTallas.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(DatValTallas.Tables(0).Rows(0).Item("NGrupoTallas"), "", "dd/MM/yy")
                Else
                    ConsultaSQL("Select Tallas.NGrupoTallas,GruposTallas.Nombre FROM  Tallas INNER JOIN " & _
                            " GruposTallas ON Tallas.NGrupoTallas = GruposTallas.NGrupoTallas " & _
                            "Where Talla='" & EscapaComillas(lineas(arti).Split(";")(1)) & "'", DatVal)
                    If DatVal.Tables(0).Rows.Count > 0 Then
                        Lista.Rows(Lista.Rows.Count - 1).Cells(6).Value = ExtraeCampo(DatVal.Tables(0).Rows(0).Item("NOmbre"), "", "dd/MM/yy") & " - " & ExtraeCampo(DatVal.Tables(0).Rows(0).Item("NGrupoTallas"), "", "dd/MM/yy")
                    Else
                        Lista.Rows(Lista.Rows.Count - 1).Cells(6).Value = " - Seleccione - "
                    End If
                End If


                ' Colours use the same two-step choice, matching Colores and GruposColores against
                ' the article's NGrupoColores first, and the result goes into cell 7.
                ConsultaSQL("SELECT     Colores.NGrupoColores, GruposColores.Nombre " & _
                           "FROM         Colores INNER JOIN " & _
                           "GruposColores ON Colores.NGrupoColores = GruposColores.NGrupoColores INNER JOIN " & _
                           "Articulos ON Colores.NGrupoColores = Articulos.NGrupoColores AND GruposColores.NGrupoColores = Articulos.NGrupoColores " & _
                           "WHERE     (Colores.Color = '" & EscapaComillas(lineas(arti).Split(";")(2)) & "') AND (Articulos.Referencia = '" & EscapaComillas(lineas(arti).Split(";")(0)) & "')", DatValColores)
                If DatValColores.Tables(0).Rows.Count > 0 Then
                    Lista.Rows(Lista.Rows.Count - 1).Cells(7).Value = ExtraeCampo(DatValColores.Tables(0).Rows(0).Item("NOmbre"), "", "dd/MM/yy") & " - " & ExtraeCampo(DatValColores.Tables(0).Rows(0).Item("NGrupoColores"), "", "dd/MM/yy")
                Else
                    ConsultaSQL("Select Colores.NGrupoColores,GruposColores.Nombre FROM  Colores INNER JOIN " & _
                            " GruposColores ON Colores.NGrupoColores = GruposColores.NGrupoColores " & _
                            "Where Color='" & EscapaComillas(lineas(arti).Split(";")(2)) & "'", DatVal)
                    If DatVal.Tables(0).Rows.Count > 0 Then
                        Lista.Rows(Lista.Rows.Count - 1).Cells(7).Value = ExtraeCampo(DatVal.Tables(0).Rows(0).Item("NOmbre"), "", "dd/MM/yy") & " - " & ExtraeCampo(DatVal.Tables(0).Rows(0).Item("NGrupoColores"), "", "dd/MM/yy")
                    Else
                        Lista.Rows(Lista.Rows.Count - 1).Cells(7).Value = " - Seleccione - "
                    End If
                End If

            End If


           
        Next


    End Sub

    ''' <summary>
    ''' Reads the sheet named tabla from an Excel 8.0 workbook through the Jet provider and replaces
    ''' all grid columns with a 60-wide "&gt;" column plus one 120-wide column per sheet column,
    ''' then adds one row per sheet row whose first cell is a running number starting at 0. After
    ''' this call the grid no longer has the column layout that CargaArticulosOrigen and the
    ''' transfer index into.
    ''' </summary>
    Public Sub ImportarExcel(ByVal PrmPathExcelFile As String, ByVal tabla As String)

        Dim cn As New OleDbConnection
        Dim row As DataRow
        Dim da As OleDbDataAdapter
        Dim col As DataColumn
        Dim ds As DataSet
        Dim i As Integer
        Dim arrColWidth As ArrayList
        Dim NumCol As Integer

        Try
            'Conectamos con la hoja para indicar cual es la hoja, el nombre, etc.
            cn = New OleDbConnection("provider=Microsoft.Jet.OLEDB.4.0; data source='" & PrmPathExcelFile & " ';Extended Properties=Excel 8.0;")

            'utilizamos la sentencia SQL
            da = New OleDbDataAdapter("select * from [" & tabla & "]", cn)
            ' The mapping names the filled table "Tabla", although the code still reaches it as
            ' ds.Tables(0).
            da.TableMappings.Add("Table", "Tabla")
            ds = New DataSet
            'rellenamos el DataSet con el contenido de la hoja.
            da.Fill(ds)

            ' Esto es para crear las columnas en el datagrid a partir de las columnas del excel original
            Lista.Rows.Clear()
            Lista.Columns.Clear()
            arrColWidth = New ArrayList

            NumCol = 0

            Lista.Columns.Add(">", 60)

            For Each col In ds.Tables(0).Columns
                Lista.Columns.Add(col.ColumnName, 120)
                NumCol = NumCol + 1
            Next

            i = 0
            For Each row In ds.Tables(0).Rows

                Lista.Rows.Add(CStr(i))
                i = i + 1

                For NumCol = 0 To ds.Tables(0).Columns.Count - 1
                Next

            Next

            cn.Close()
        Catch ex As Exception
            ' Any failure while connecting, querying or filling ends up in this one generic
            ' message.
            MsgBox("Error en la lectura del fichero, compruebe que existe", MsgBoxStyle.Exclamation)
            cn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs a query against an Access file through the Jet provider and hands the result back
    ''' through Datos. Datos is replaced only when Fill succeeds; if creating the connection or Fill
    ''' fails, a message box shows the error text and Datos keeps whatever it held before.
    ''' </summary>
    Public Sub ConsultaAccess(ByVal Consulta As String, ByRef Datos As DataSet, ByVal RutaArchivo As String)

        'ESTE METODO ES PARA CONECTARME A UN ACCESS Y HACER UN SELECT

        Dim ds As New DataSet
        Dim cn As OleDbConnection
        Dim da As OleDbDataAdapter
        Dim daa As OleDbCommandBuilder
        Dim conn As String

        conn = "Provider=Microsoft.Jet.OLEDB.4.0;Data source=" & RutaArchivo
        Dim DatATmp As DataSet
        DatATmp = New DataSet

        Try
            cn = New OleDbConnection(conn)
        Catch ex As Exception
            MessageBox.Show("Error al crear la conexión:" & Chr(13) & Chr(10) & ex.Message)
            Return
        End Try

        cn.Open()
        da = New OleDbDataAdapter(Consulta, cn)
        daa = New OleDbCommandBuilder(da)
        ' AddWithKey makes Fill also load primary key information into the resulting tables.
        da.MissingSchemaAction = MissingSchemaAction.AddWithKey

        Try
            da.Fill(ds)
            Datos = ds
        Catch e As Exception
            MessageBox.Show("Error en Fill:" & Chr(13) & Chr(10) & e.Message)
        End Try
        cn.Close()
    End Sub

    Private Sub btnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrir.Click

        Dim Ruta As String

        ' The grid is reloaded only when the user confirms a file; cancelling leaves the current
        ' rows untouched.
        If Abrir.ShowDialog = Windows.Forms.DialogResult.OK Then

            txtRuta.Text = Abrir.FileName
            CargaArticulosOrigen(txtRuta.Text)

        End If
    End Sub

    Private Sub chTodos_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chTodos.CheckedChanged
        'Marca o desmarca todos los articulos de la importacion
        Dim i As Integer

        ' Overwrites every row's tick, including ticks set by hand before the box changed.
        If chTodos.Checked = True Then
            For i = 0 To Lista.Rows.Count - 1
                Lista.Rows(i).Cells(0).Value = True
            Next
        Else
            For i = 0 To Lista.Rows.Count - 1
                Lista.Rows(i).Cells(0).Value = False
            Next
        End If
    End Sub

    Private Sub btnTraspasar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTraspasar.Click

        Dim row As DataGridViewRow
        Dim contador As Integer
        Dim dat As DataSet
        Dim Referencia As String
        Dim Tallas As String
        Dim Colores As String
        Dim TCodigoTalla As String
        Dim TCodigoColor As String
        Dim CambioTal As Boolean
        Dim CambioCol As Boolean
        Dim i As Integer


        ' Answering No leaves the database untouched.
        If MsgBox("Se va ha proceder a realizar el traspaso de códigos de barras para artículos, ¿Desea continuar?", _
            MsgBoxStyle.YesNo) = MsgBoxResult.No Then
            Exit Sub
        End If


        ' Averigua el número de registros que tengo que traspasar, para posteriormente hacer 
        ' referencia en el progressbar.
        contador = 0
        ' Only ticked rows count towards the bar maximum, and i advances once per ticked row
        ' whatever then happens to it, so the bar ends exactly at barra.Maximum.
        For i = 0 To Lista.Rows.Count - 1
            If Lista.Rows(i).Cells(0).Value = True Then
                contador = contador + 1
            End If
        Next
        barra.Maximum = contador
        i = 0
        barra.Value = 0

        For Each row In Lista.Rows

            If row.Cells(0).Value = True Then

                'Se busca el articulo en nuestra base de datos por la referencia
                dat = New DataSet

                ' Rows whose reference is not found in Articulos are skipped without a message,
                ' and only the first matching article is used.
                ConsultaSQL("Select * from Articulos Where Referencia='" & EscapaComillas(row.Cells(2).Value) & "'", dat)
                If dat.Tables(0).Rows.Count > 0 Then

                    ' Referencia actually holds the article number NArticulo, which every later
                    ' update and insert keys on; Tallas and Colores hold the article's current
                    ' group numbers for comparison with the chosen groups.
                    Referencia = ExtraeCampo(dat.Tables(0).Rows(0).Item("NArticulo"), "", "dd/MM/yy")
                    Tallas = ExtraeCampo(dat.Tables(0).Rows(0).Item("NGrupoTallas"), "", "dd/MM/yy")
                    Colores = ExtraeCampo(dat.Tables(0).Rows(0).Item("NGrupoColores"), "", "dd/MM/yy")

                    ' Rows whose size is longer than 5 characters or whose colour is longer than
                    ' 20 are skipped without a message.
                    If CStr(row.Cells(3).Value).Length <= 5 And row.Cells(4).Value.Length <= 20 Then

                        'Si no existen los crea
                        If row.Cells(6).Value <> " - Seleccione - " Then
                            ' This relies on combo items having the form "Nombre - N". The text
                            ' after the last " - " is taken as the group number.
                            TCodigoTalla = Mid(CStr(row.Cells(6).Value), InStrRev(CStr(row.Cells(6).Value), " - ") + 3)
                        Else
                            TCodigoTalla = ""
                        End If

                        ' When a size group is chosen, the size is added to that group if missing,
                        ' using the same text as its English name and no Orden, so the stock row
                        ' written below refers to an existing size.
                        If Not TCodigoTalla = "" Then
                            ConsultaSQL("Select * from Tallas Where NGrupoTallas='" & TCodigoTalla & "' and Talla='" & EscapaComillas(row.Cells(3).Value) & "'", dat)
                            If dat.Tables(0).Rows.Count <= 0 Then

                                'Creamos la talla dado que no existe
                                EjecutaSQL("Insert into Tallas (NGrupoTallas,Talla,TallaIngles,Orden) values ('" & TCodigoTalla & "','" & EscapaComillas(row.Cells(3).Value) & "','" & EscapaComillas(row.Cells(3).Value) & "',null)", True, Nothing, Nothing)
                            End If
                        End If

                        If row.Cells(7).Value <> " - Seleccione - " Then
                            TCodigoColor = Mid(CStr(row.Cells(7).Value), InStrRev(CStr(row.Cells(7).Value), " - ") + 3)
                        Else
                            TCodigoColor = ""
                        End If

                        ' Same step for colours: a missing colour is created in the chosen group
                        ' with its English name equal to the colour text.
                        If Not TCodigoColor = "" Then
                            ConsultaSQL("Select * from Colores Where NGrupoColores='" & TCodigoColor & "' and Color='" & EscapaComillas(row.Cells(4).Value) & "'", dat)
                            If dat.Tables(0).Rows.Count <= 0 Then
                                EjecutaSQL("Insert into Colores (NGrupoColores,Color,ColorIngles) values ('" & TCodigoColor & "','" & EscapaComillas(row.Cells(4).Value) & "','" & EscapaComillas(row.Cells(4).Value) & "')", True, Nothing, Nothing)
                            End If
                        End If

                        ' The barcode is written only if both the size and colour checks pass. A
                        ' check passes when the article had no group and one was chosen (the
                        ' article is then assigned it, and for sizes Tallas is set to 'True'), or
                        ' when the article's group equals the chosen one. Example: an article in
                        ' size group 3 with cell 6 ending "- 4" fails; an article with no colour
                        ' group and " - Seleccione - " passes because both values are empty.
                        CambioTal = False
                        CambioCol = False

                        If Tallas = "" And Not TCodigoTalla = "" Then
                            EjecutaSQL("Update Articulos set Tallas='True',NGrupoTallas='" & TCodigoTalla & "' Where NArticulo='" & Referencia & "'", True, Nothing, Nothing)
                            CambioTal = True
                        Else
                            If Tallas = TCodigoTalla Then

                                CambioTal = True
                            Else
                                CambioTal = False
                            End If

                        End If

                        If Colores = "" And Not TCodigoColor = "" Then
                            EjecutaSQL("Update Articulos set NGrupoColores='" & TCodigoColor & "' Where NArticulo='" & Referencia & "'", True, Nothing, Nothing)
                            CambioCol = True
                        Else
                            If Colores = TCodigoColor Then
                                CambioCol = True
                            Else
                                CambioCol = False
                            End If

                        End If


                        'Si no exista el codigo de barras lo crea, si existe lo actualiza
                        If CambioTal = True And CambioCol = True Then
                            ' An empty size or colour cell is matched and stored as SQL null, not
                            ' as an empty string. An existing stock row gets cell 5 as its barcode
                            ' unchanged; a new row is inserted with zero stock and cell 5 followed
                            ' by CalculaEAN13's result, so a 12-digit code gains its check digit
                            ' while codes of any length other than 7 or 12 are stored as typed.
                            ConsultaSQL("Select * from StockArticulos Where NArticulo='" & Referencia & "' and Talla" & IIf(row.Cells(3).Value = "", " is null ", "='" & EscapaComillas(row.Cells(3).Value) & "'") & " and Color" & IIf(row.Cells(4).Value = "", " is null ", "='" & EscapaComillas(row.Cells(4).Value) & "'") & "", dat)
                            If dat.Tables(0).Rows.Count > 0 Then
                                EjecutaSQL("Update StockArticulos set CodBarras='" & EscapaComillas(row.Cells(5).Value) & "' Where NArticulo='" & Referencia & "' and Talla" & IIf(row.Cells(3).Value = "", " is null ", "='" & EscapaComillas(row.Cells(3).Value) & "'") & " and Color" & IIf(row.Cells(4).Value = "", " is null ", "='" & EscapaComillas(row.Cells(4).Value) & "'") & "", True, Nothing, Nothing)
                            Else
                                EjecutaSQL("Insert into StockArticulos (NArticulo,Talla,Color,StockAct,StockMin,CodBarras) values ('" & Referencia & "'," & IIf(row.Cells(3).Value = "", "null", "'" & EscapaComillas(row.Cells(3).Value) & "'") & "," & IIf(row.Cells(4).Value = "", "null", "'" & EscapaComillas(row.Cells(4).Value) & "'") & ",'0','0','" & EscapaComillas(row.Cells(5).Value) & CalculaEAN13(row.Cells(5).Value) & "')", True, Nothing, Nothing)
                            End If

                        End If

                    End If

                End If

                i = i + 1
                barra.Value = i
            End If

        Next

        ' This message appears after the loop however many ticked rows were skipped.
        MsgBox("Importación realizada correctamente", vbInformation)


    End Sub
    ''' <summary>
    ''' Adds the EAN-8 or EAN-13 check digit to a 7- or 12-digit code, weighting digits alternately
    ''' 3 and 1 from the right. For "123456789012" the sum is 92, the last digit is 2, and 10 - 2 gives the
    ''' check digit 8. Any other length returns an empty string.
    ''' </summary>
    Private Function CalculaEAN13(ByVal codigo As String) As String
        'Calculo de EAN

        Dim Ean As String
        Dim D As Integer
        Dim Res As Integer
        Dim C As String
        Dim cad As String
        Dim i As Integer
        cad = ""
        ' Surrounding spaces are removed before the length test, so " 1234567 " counts as 7
        ' digits.
        codigo = Trim(codigo)
        If Len(codigo) <> 7 And Len(codigo) <> 12 Then Return cad
        Ean = IIf(Len(codigo) = 7, "3131313", "131313131313")
        D = 0
        For i = 1 To Len(codigo)
            ' Val of a single non-digit character is 0, so a letter adds nothing to the sum
            ' instead of raising an error.
            D = D + Val(Mid(codigo, i, 1)) * Val(Mid(Ean, i, 1))
        Next i
        ' Str puts a leading space before a non-negative number, so taking the rightmost character
        ' still gives the last digit of D; a sum ending in 0, such as 90, gives check digit 0
        ' because the subtraction from 10 is skipped.
        Res = Val(Microsoft.VisualBasic.Right(Str(D), 1))
        If Res > 0 Then Res = 10 - Res
        cad = Trim$(Str(Res))
        CalculaEAN13 = cad
    End Function

    ''' <summary>
    ''' Starts editing the clicked cell at once, with its content selected, so no second click or
    ''' key press is needed.
    ''' </summary>
    Private Sub Lista_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Lista.CellClick
        Lista.BeginEdit(True)
    End Sub

    Private Sub Lista_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Lista.CellContentClick

    End Sub
End Class
