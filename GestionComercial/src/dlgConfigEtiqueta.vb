''' <summary>
''' Lets the user define, edit, preview and print label-sheet layouts: the sheet geometry (paper,
''' margins, label size, spacing, rows, columns, default font) and a list of data fields, each
''' placed at an offset inside every label. The fields live in the Impresion table of the shared
''' Etiqueta dataset, which is bound to the grid. The toolbar routes to Nuevo, Modificar, Guardar,
''' Cancelar, Eliminar, Abrir, Previsualizar and Validar. Bloquear and Desbloquear switch the form
''' between browsing and editing, and Modif tells Guardar and Cancelar whether a new or an existing
''' layout is being edited. Guardar rewrites the Etiquetas header row and all DetalleEtiquetas rows
''' for the current code inside one transaction. Documento_PrintPage repeats every field across the
''' rows by columns grid of labels, using placeholder text.
''' </summary>
Public Class dlgConfigEtiqueta
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Scale factor applied to every computed label position in Documento_PrintPage after the
    ''' millimetre-style offsets are summed.
    ''' </summary>
    Const APulgada As Double = 3.94

    Private printButton As Button
    Private printFont As Font
    Private streamToPrint As System.IO.StreamReader
    ''' <summary>
    ''' Holds the Impresion table of layout fields. The grid is bound to it, and adding, removing,
    ''' renumbering, validating, saving and printing all read or change it in place.
    ''' </summary>
    Dim Etiqueta As New datosImp2
    ''' <summary>
    ''' Page counter for the print handler. It is reset to 0 before each preview or print so the
    ''' page limit in Documento_PrintPage counts from the start.
    ''' </summary>
    Dim Hoja As Integer
    ''' <summary>
    ''' True while an existing layout is being modified. It makes Guardar skip the duplicate-name
    ''' check and makes Cancelar reload from the database instead of clearing.
    ''' </summary>
    Dim Modif As Boolean = False
    ''' <summary>
    ''' Background brushes used by FormatGridRow: one for ordinary rows and one to highlight the
    ''' grid's current row.
    ''' </summary>
    Dim NoBackBrush As Brush
    Dim currentRowBackBrush As Brush
    ''' <summary>
    ''' Results read by the caller after the dialog closes. Validar sets Ok to True and NEtiqueta to
    ''' the layout code, and the Cerrar button sets Ok to False.
    ''' </summary>
    Public NEtiqueta As String
    Public Ok As Boolean

    ''' <summary>
    ''' Styles the form, fills the paper list from the configured label printer, selects the first
    ''' available field, locks the form for browsing and binds the field grid.
    ''' </summary>
    Private Sub dlgConfigEtiqueta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CambiarEstilo(Me)

        ''colores para el cambio de fila en color
        NoBackBrush = Brushes.White
        currentRowBackBrush = Brushes.DodgerBlue

        cFuente.Width = 150
        cPrefijo.Width = 150

        ' Any failure while reading the printer's paper sizes (for example an unknown printer
        ' name) is swallowed. The paper combo then stays empty, and later checks on SelectedIndex
        ' < 0 block preview and saving.
        Try
            '' cargamos los tamaños de papel de la impresora de etiquetas
            Documento.PrinterSettings.PrinterName = ImpresorasDef.ImpresoraEtiq
            cmbTamañoPapel.Items.Clear()
            ' The combo holds PaperSize objects shown by their PaperName, so SelectedItem can be
            ' assigned directly to PaperSize here and in the other handlers, and RellenaTipo can
            ' match a stored name with FindStringExact.
            cmbTamañoPapel.DisplayMember = "PaperName"
            For i As Integer = 0 To Documento.PrinterSettings.PaperSizes.Count - 1
                cmbTamañoPapel.Items.Add(Documento.PrinterSettings.PaperSizes(i))
            Next
            If cmbTamañoPapel.Items.Count > 0 Then
                cmbTamañoPapel.SelectedIndex = 0
                Documento.PrinterSettings.DefaultPageSettings.PaperSize = cmbTamañoPapel.SelectedItem
            End If
        Catch ex As Exception
        End Try

        ' Selecting the first field gives btnAñadir something to add without the user first
        ' picking one.
        If cmbDisponibles.Items.Count > 0 Then cmbDisponibles.SelectedIndex = 0

        ' Bloquear runs before GeneraTabla, so the form opens read-only with the grid bound to
        ' whatever rows exist for the current code.
        Bloquear()
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' Draws one page of labels. For every label position (row Fila2, column Columna) and every
    ''' field row, it computes an absolute position from the sheet settings plus the field's own
    ''' offset, then draws the field's placeholder text in the field's font.
    ''' </summary>
    Private Sub Documento_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Documento.PrintPage
        Dim MTexto As String
        Dim nFilas As Integer
        Dim Lineas As Single = 0
        Dim PosX As Single = e.MarginBounds.Left
        Dim PosY As Single = e.MarginBounds.Top
        Dim Linea As String = Nothing
        Dim y As Integer = 0
        Dim HojaMax As Integer = 2
        Dim x, PosEX, PosEY As Single
        Dim Fila As DataRow
        Dim fuente As Font

        '' Leemos la fuente determinada
        printFont = LeerFuente(Me.lblFuente.Text)
        If printFont Is Nothing Then
            printFont = New Font("Arial", 10)
        End If
        ''damos las medidas que nos ocupan
        Lineas = e.MarginBounds.Height / printFont.GetHeight(e.Graphics)    ''altura 
        ' The row and column counts are read with a "0" fallback. A count of 0 makes its loop run
        ' zero times, so no labels are drawn at all.
        For Fila2 As Integer = 0 To CInt(TextoNumerico(txtFilas.Text, "0")) - 1
            For Columna As Integer = 0 To CInt(TextoNumerico(txtColumnas.Text, "0")) - 1
                For Each Fila In Etiqueta.Impresion.Rows
                    MTexto = ExtraeCampo(Fila("Nombre"), "")
                    ' Example: margin X 5, column 1, label width 60, horizontal separation 3 and
                    ' field PosX 2 give (5 + 1*(60+3) + 2) * 3.94 = 275.8, which CInt rounds to
                    ' 276. PosEY is built the same way from the Y settings and Fila2.
                    PosEX = CInt((CDbl(TextoNumerico(txtMargenX.Text, "0")) + Columna * (CDbl(TextoNumerico(txtEtiquetaX.Text, "0")) + CDbl(TextoNumerico(txtSeparacionX.Text, "0"))) + CDbl(ExtraeCampo(Fila("PosX"), 1))) * APulgada)
                    PosEY = CInt((CDbl(TextoNumerico(txtMargenY.Text, "0")) + Fila2 * (CDbl(TextoNumerico(txtEtiquetaY.Text, "0")) + CDbl(TextoNumerico(txtSeparacionY.Text, "0"))) + CDbl(ExtraeCampo(Fila("PosY"), 1))) * APulgada)
                    ' A field without its own font inherits the label text, and a font string that
                    ' fails to parse falls back to the page default font.
                    fuente = LeerFuente(ExtraeCampo(Fila("Fuente"), Me.lblFuente.Text))
                    If fuente Is Nothing Then
                        fuente = printFont
                    End If
                    ' TextoCampo returns fixed placeholder text for known field names and Nothing
                    ' for any other name. Because Linea keeps the last value drawn, it also
                    ' decides the paging below.
                    Linea = TextoCampo(MTexto)
                    e.Graphics.DrawString(Linea, fuente, Brushes.Black, PosEX, PosEY, New StringFormat)
                Next
            Next
        Next
        ' Hoja counts pages printed in this run. Once it reaches HojaMax (2), Linea is cleared so
        ' no further page is requested.
        Hoja = Hoja + 1
        If Hoja >= HojaMax Then
            Linea = Nothing
        End If

        ' multipage
        If Not Linea Is Nothing Then
            e.HasMorePages = True
        Else
            e.HasMorePages() = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the print preview of the current layout, but only after the printer, paper, default
    ''' font and field table all pass their checks.
    ''' </summary>
    Private Sub Previsualizar()
        pdImpresora.PrinterSettings = New System.Drawing.Printing.PrinterSettings()
        ''Ocultamos las celdas de textos
        Me.cPosX.ColumnTexto.Hide()
        Me.cPosY.ColumnTexto.Hide()
        Me.cFuente.ColumnBoton.Hide()
        ' And (not AndAlso) evaluates every operand, so CompruebaFuente and CompruebaTabla always
        ' run, and CompruebaTabla may show its own message before the generic one below.
        If ((ImpresorasDef.ImpresoraEtiq <> "") And (Me.cmbTamañoPapel.SelectedIndex >= 0) And CompruebaFuente(Me.lblFuente.Text) And CompruebaTabla()) Then
            Try
                Documento.PrinterSettings.PrinterName = ImpresorasDef.ImpresoraEtiq
                Documento.DefaultPageSettings.PaperSize = cmbTamañoPapel.SelectedItem
                ' Restarting the page count before the preview document is generated keeps the
                ' two-page limit in Documento_PrintPage correct on repeated previews.
                Hoja = 0
                ppdImpresion.Document = Documento
                ppdImpresion.Refresh()
                ppdImpresion.ShowInTaskbar = False
                ppdImpresion.WindowState = FormWindowState.Maximized
                ppdImpresion.StartPosition = FormStartPosition.CenterScreen
                ppdImpresion.ShowDialog()
            Catch ex As Exception
                MsgBox("No se ha podido realizar la previsualización: " & ex.Message, MsgBoxStyle.Critical)
            End Try
            ' Resetting again after the dialog closes leaves the counter at 0 whether or not the
            ' preview succeeded.
            Hoja = 0
        Else
            MsgBox("No se ha podido realizar la previsualización. Revise los datos introducidos", MsgBoxStyle.Critical)
        End If

    End Sub

    ''' <summary>
    ''' Stores the chosen font as "Name; Size", for example "Arial; 12". LeerFuente, CompruebaFuente
    ''' and the table checks split this text at the semicolon.
    ''' </summary>
    Private Sub btnFuente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFuente.Click
        If FontDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Try
                lblFuente.Text = FontDialog1.Font.Name & "; " & FontDialog1.Font.Size
                lblFuente.Font = New Font(FontDialog1.Font.Name, FontDialog1.Font.Size)
            Catch ex As Exception
                MsgBox("La fuente no es válida, seleccione una fuente válida", MsgBoxStyle.Critical)
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Adds the selected field with index Count+1, position 0,0, the current default font and an
    ''' empty TextoPrevio. This relies on RenumeraTabla keeping indices contiguous from 1 so the new
    ''' index is unique.
    ''' </summary>
    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        If (cmbDisponibles.SelectedIndex < 0) Then Exit Sub
        Etiqueta.Impresion.AddImpresionRow(Etiqueta.Impresion.Rows.Count + 1, cmbDisponibles.Text, 0, 0, lblFuente.Text, "")
        Tabla.Refresh()
        ' Once at least one row exists, removal is enabled again.
        If Etiqueta.Impresion.Rows.Count > 0 Then btnQuitar.Enabled = True
    End Sub

    ''' <summary>
    ''' After confirmation, removes the field row whose Indice matches the first grid column of the
    ''' current grid row, then renumbers the rest.
    ''' </summary>
    Private Sub btnQuitar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitar.Click
        Dim Fila As DataRow
        Dim Resp As MsgBoxResult
        Dim RowIndex As Integer

        Resp = MsgBox("¿Desea eliminar el campo seleccionado de la etiqueta?", MsgBoxStyle.YesNo)
        If Resp = MsgBoxResult.No Then Exit Sub

        ''Tiene que eliminar la fila en las que estemos
        ''lo que hacemos es buscar la primera fila de la tabla de datos
        ''cuyo índice sea igual que el valor en la primera columna de la tabla
        If Etiqueta.Impresion.Rows.Count > 0 Then
            For Each Fila In Etiqueta.Impresion.Rows
                ' The grid's column 0 shows Indice, so equality here ties the grid's current row
                ' back to its DataRow even if the grid order differs from the table order.
                If ExtraeCampo(Fila("Indice"), -1) = Tabla.Item(Tabla.CurrentCell.RowNumber, 0) Then Exit For
            Next
            Etiqueta.Impresion.RemoveImpresionRow(Fila)
        End If

        If Etiqueta.Impresion.Rows.Count <= 0 Then btnQuitar.Enabled = False
        ' Example: removing index 2 from 1,2,3 leaves 1,3, and renumbering makes it 1,2 so the
        ' next add gets index 3 without a clash.
        RenumeraTabla()
    End Sub

    ''' <summary>
    ''' Rewrites Indice as 1..n in the table's current row order.
    ''' </summary>
    Private Sub RenumeraTabla()
        Dim Fila As DataRow
        Dim nIndice As Integer = 1

        If Etiqueta.Impresion.Rows.Count > 0 Then
            For Each Fila In Etiqueta.Impresion.Rows
                Fila("Indice") = nIndice
                ' AcceptChanges marks each renumbered row as unchanged, so these edits do not
                ' leave rows in a modified state in the dataset.
                Fila.AcceptChanges()
                nIndice = nIndice + 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Clears the field table and reloads it from DetalleEtiquetas for the code in txtCodigo, then
    ''' rebinds the grid to it.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim Ds As New DataSet
        Etiqueta.Impresion.Rows.Clear()
        ' Single quotes in the code are doubled so the value stays inside the SQL string literal.
        ConsultaSQL4("SELECT Indice,Nombre,PosX,PosY,Fuente FROM DetalleEtiquetas WHERE Codigo='" & Replace(Me.txtCodigo.Text, "'", "''") & "'", Etiqueta, "Impresion")
        Tabla.SetDataBinding(Etiqueta, "Impresion")
    End Sub

    ''' <summary>
    ''' Validates the layout and writes it to the database. It stops with a message at the first
    ''' failing check, and otherwise replaces the header and all detail rows for the current code in
    ''' one transaction.
    ''' </summary>
    Private Sub Guardar()
        Dim cmd As SqlClient.SqlCommand
        Dim sql, Campo, Fuente As String
        Dim myTrans As SqlClient.SqlTransaction
        Dim Fila As DataRow
        Dim i As Integer
        Dim Resp As MsgBoxResult
        Dim Ds As New DataSet
        Dim df As Font
        Dim f As Integer
        Dim ex As Exception
        Dim sqlEx As SqlClient.SqlException
        Dim TextoPrefijo As String
        '' comprobamos el contenido de la tabla
        ''Debe de haber al menos 1 campos
        '' el indice debe estar asignado
        '' el campo de datos debe estar seleccionado y el contenido ser 
        '' el maximo campo para el texto
        '' la posicion PosX Posy debe ser un entero
        '' la fuente debe estar asignada

        If Etiqueta.Impresion.Rows.Count <= 0 Then
            Resp = MsgBox("No hay configurado ningún campo para la etiqueta. ¿Desea Continuar?", MsgBoxStyle.YesNo)
            If Resp = MsgBoxResult.No Then Exit Sub
        End If

        If Trim(txtNombre.Text) = "" Then
            MsgBox("El nombre de la etiqueta no puede estar en blanco", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' New layouts must have a name not already used by any layout, compared without regard to
        ' case. When modifying, this check is skipped, so the layout keeps its own name.
        If Not Modif Then
            ConsultaSQL("SELECT * FROM Etiquetas WHERE UPPER(Nombre) = UPPER('" & Replace(Trim(txtNombre.Text), "'", "''") & "')", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                MsgBox("El nombre de la etiqueta especificado ya se utiliza para otra etiqueta." & vbCrLf & "Cambie el nombre para poder guardar", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If

        ' Checks every field row. Column positions 1 to 4 select the Nombre, PosX, PosY and Fuente
        ' checks, and the first invalid row ends the save.
        For Each Fila In Etiqueta.Impresion.Rows
            For i = 0 To Etiqueta.Impresion.Columns.Count - 1
                Select Case i
                    Case 1
                        ''comprueba que esta asignado el campo de datos
                        If Me.cmbDisponibles.FindStringExact(ExtraeCampo(Fila("Nombre"), "")) < 0 Then
                            MsgBox("No exíste el campo de datos seleccionado en el indice '" & ExtraeCampo(Fila("Indice"), "") & "'", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    Case 2
                        If Not IsNumeric(ExtraeCampo(Fila("PosX"), 0)) Then
                            MsgBox("El valor indicado como Posición X para el indice '" & ExtraeCampo(Fila("Indice"), "") & "' no es un entero válido", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    Case 3
                        If Not IsNumeric(ExtraeCampo(Fila("PosY"), 0)) Then
                            MsgBox("El valor indicado como Posición Y para el indice '" & ExtraeCampo(Fila("Indice"), "") & "' no es un entero válido", MsgBoxStyle.Information)
                            Exit Sub
                        End If
                    Case 4
                        Try
                            ' A font string without ";" gives f = 0, and Mid with length -1
                            ' throws, so the catch below reports it. Any other Font construction
                            ' error is reported the same way.
                            f = InStr(ExtraeCampo(Fila("Fuente"), ""), ";")
                            df = New Font(Mid(ExtraeCampo(Fila("Fuente"), ""), 1, f - 1), CDbl(TextoNumerico(Mid(ExtraeCampo(Fila("Fuente"), ""), f + 1), "10")))
                        Catch ex
                            MsgBox("La fuente indicada para el Indice '" & ExtraeCampo(Fila("Indice"), "") & "' no es válida seleccione otra fuente", MsgBoxStyle.Information)
                            Exit Sub
                        End Try
                End Select
            Next
        Next

        ' Sheet settings are checked in a fixed order. Only the first failing one is reported and
        ' receives focus, and nothing is written unless all pass.
        If cmbTamañoPapel.SelectedIndex < 0 Then
            MsgBox("No se ha indicado ningun tamaño de papel", MsgBoxStyle.Exclamation)
            SetFocus2(cmbTamañoPapel)
        ElseIf Not IsNumeric(txtMargenY.Text) Then
            MsgBox("Indique el margen superior de la hoja de etiquetas", MsgBoxStyle.Exclamation)
            SetFocus2(txtMargenY)
        ElseIf Not IsNumeric(txtMargenX.Text) Then
            MsgBox("Indique el margen izquierdo de la hoja de etiquetas", MsgBoxStyle.Exclamation)
            SetFocus2(txtMargenX)
        ElseIf Not IsNumeric(txtEtiquetaY.Text) Then
            MsgBox("Indique el alto de la etiqueta", MsgBoxStyle.Exclamation)
            SetFocus2(txtEtiquetaY)
        ElseIf Not IsNumeric(txtEtiquetaX.Text) Then
            MsgBox("Indique el ancho de la etiqueta", MsgBoxStyle.Exclamation)
            SetFocus2(txtEtiquetaX)
        ElseIf Not IsNumeric(txtFilas.Text) Then
            MsgBox("Indique el número de etiquetas por fila en la hoja de etiquetas", MsgBoxStyle.Exclamation)
            SetFocus2(txtFilas)
        ElseIf Not IsNumeric(txtColumnas.Text) Then
            MsgBox("Indique el número de etiquetas por columna en la hoja de etiquetas", MsgBoxStyle.Exclamation)
            SetFocus2(txtColumnas)
        ElseIf Not IsNumeric(txtSeparacionY.Text) Then
            MsgBox("Indique la separación vertical entre etiquetas", MsgBoxStyle.Exclamation)
            SetFocus2(txtSeparacionY)
        ElseIf Not IsNumeric(txtSeparacionX.Text) Then
            MsgBox("Indique la separación horizontal entre etiquetas", MsgBoxStyle.Exclamation)
            SetFocus2(txtSeparacionX)
        ElseIf Len(lblFuente.Text) < 3 Then
            MsgBox("No se ha indicado una fuente por defecto", MsgBoxStyle.Exclamation)
            SetFocus2(btnFuente)
        Else
            ''conectamos
            cmd = Conexion.CreateCommand()

            ' The shared connection is opened here and closed in the Finally block, so it is
            ' closed whether the save commits or fails.
            Conexion.Open()
            ' Creamos la transaccion para evitar bloqueos en la base de datos
            myTrans = Conexion.BeginTransaction(IsolationLevel.ReadCommitted, "Transaccion")

            ' Hay que asignar tanto la conexion como la transaccion al objeto SqlCommand
            cmd.Connection = Conexion
            cmd.Transaction = myTrans

            Try
                ' Deleting and then inserting the header row under the same code makes one path
                ' serve both new and modified layouts.
                sql = "DELETE FROM Etiquetas WHERE Codigo=@Codigo"
                cmd.CommandText = sql
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Codigo", txtCodigo.Text)
                cmd.ExecuteNonQuery()
                sql = "INSERT INTO Etiquetas (Codigo,Nombre,Papel,MargenY,MargenX,EtiquetaY,EtiquetaX,Filas,Columnas,SeparacionY,SeparacionX,Fuente) VALUES (" & _
                    "@Codigo,@Nombre,@Papel,@MargenY,@MargenX,@EtiquetaY,@EtiquetaX,@Filas,@Columnas,@SeparacionY,@SeparacionX,@Fuente)"

                cmd.CommandText = sql
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Codigo", txtCodigo.Text)
                cmd.Parameters.AddWithValue("@Nombre", Trim(txtNombre.Text))
                cmd.Parameters.AddWithValue("@Papel", cmbTamañoPapel.Text)
                ' Str renders the number with a period as decimal separator and a leading space
                ' for non-negative values, whatever the current culture.
                cmd.Parameters.AddWithValue("@MargenY", Str(CDbl(txtMargenY.Text)))
                cmd.Parameters.AddWithValue("@MargenX", Str(CDbl(txtMargenX.Text)))
                cmd.Parameters.AddWithValue("@EtiquetaY", Str(CDbl(txtEtiquetaY.Text)))
                cmd.Parameters.AddWithValue("@EtiquetaX", Str(CDbl(txtEtiquetaX.Text)))
                cmd.Parameters.AddWithValue("@Filas", txtFilas.Text)
                cmd.Parameters.AddWithValue("@Columnas", txtColumnas.Text)
                cmd.Parameters.AddWithValue("@SeparacionY", Str(CDbl(txtSeparacionY.Text)))
                cmd.Parameters.AddWithValue("@SeparacionX", Str(CDbl(txtSeparacionX.Text)))
                cmd.Parameters.AddWithValue("@Fuente", lblFuente.Text)
                cmd.ExecuteNonQuery()

                ''Eliminamos los datos actuales de la tabla
                sql = "DELETE FROM DetalleEtiquetas WHERE Codigo=@Codigo"
                cmd.CommandText = sql
                cmd.Parameters.Clear()
                cmd.Parameters.AddWithValue("@Codigo", txtCodigo.Text)
                cmd.ExecuteNonQuery()

                ''Ocultamos las celdas de textos
                Me.cPosX.ColumnTexto.Hide()
                Me.cPosY.ColumnTexto.Hide()
                Me.cFuente.ColumnBoton.Hide()

                ''Insertamos los nuevos datos
                If Etiqueta.Impresion.Rows.Count > 0 Then
                    For Each Fila In Etiqueta.Impresion.Rows
                        ''calculo el campo a partir del texto
                        Campo = CampoDatos(ExtraeCampo(Fila("Nombre"), ""))

                        sql = "INSERT INTO DetalleEtiquetas (Codigo,Indice,Campo,Nombre,PosX,PosY,Fuente,TextoPrevio) VALUES (" & _
                        "@Codigo,@Indice,@Campo,@Nombre,@PosX,@PosY,@Fuente,@TextoPrevio)"
                        cmd.CommandText = sql
                        cmd.Parameters.Clear()
                        cmd.Parameters.AddWithValue("@Codigo", txtCodigo.Text)
                        cmd.Parameters.AddWithValue("@Indice", ExtraeCampo(Fila("Indice"), ""))
                        cmd.Parameters.AddWithValue("@Campo", If(Campo, ""))
                        cmd.Parameters.AddWithValue("@Nombre", ExtraeCampo(Fila("Nombre"), ""))
                        cmd.Parameters.AddWithValue("@PosX", ExtraeCampo(Fila("PosX"), 0))
                        cmd.Parameters.AddWithValue("@PosY", ExtraeCampo(Fila("PosY"), 0))
                        cmd.Parameters.AddWithValue("@Fuente", ExtraeCampo(Fila("Fuente"), ""))
                        cmd.Parameters.AddWithValue("@TextoPrevio", ExtraeCampo(Fila("TextoPrevio"), ""))
                        cmd.ExecuteNonQuery()
                    Next
                End If
                ' Only after the commit does the form return to browsing, with delete, modify and
                ' validate enabled for the saved layout.
                myTrans.Commit()
                Bloquear()
                btnEliminar.Enabled = True
                btnModificar.Enabled = True

                btnValidar.Enabled = True
            Catch ex
                Try
                    myTrans.Rollback("Transaccion")
                Catch sqlEx
                    If Not myTrans.Connection Is Nothing Then
                        MsgBox("Hubo el siguiente error deshaciendo los cambios: " & _
                          sqlEx.Message, MsgBoxStyle.Critical)
                    End If
                End Try

                MsgBox("Ha ocurrido el siguiente error: " & ex.Message & vbCrLf & "No se han podido guardar los datos en la base de datos", MsgBoxStyle.Critical)
            Finally
                Conexion.Close()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Maps display names of date, client and quantity fields to their stored codes. Any other text
    ''' falls through and returns Nothing.
    ''' </summary>
    Private Function CampoDatos(ByVal Texto As String) As String
        Select Case Texto
            Case "Fecha Vencimiento"
                Return "FechaVencim"
            Case "Dia Vencimiento"
                Return "DiaVencim"
            Case "Dia Vencimiento (Texto)"
                Return "DiaVencimT"
            Case "Mes Vencimiento (Numero)"
                Return "MesVencimN"
            Case "Mes Vencimiento (Texto)"
                Return "MesVencimT"
            Case "Año Vencimiento"
                Return "AñoVencim"
            Case "Fecha"
                Return "Fecha"
            Case "Dia"
                Return "Dia"
            Case "Dia (Texto)"
                Return "DiaT"
            Case "Mes (Numero)"
                Return "MesN"
            Case "Mes (Texto)"
                Return "MesT"
            Case "Año"
                Return "Año"
            Case "Cliente"
                Return "Cliente"
            Case "Cantidad (Numero)"
                Return "CantidadN"
            Case "Cantidad (Texto)"
                Return "CantidadT"
        End Select
    End Function

    ''' <summary>
    ''' Pressing Enter in the field combo acts like clicking Añadir.
    ''' </summary>
    Private Sub cmbDisponibles_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbDisponibles.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnAñadir.PerformClick()
        End If
    End Sub

    Private Sub txtLineas_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Returns True when the text parses as "Name; Size" and a Font can be built from it. The same
    ''' parsing is used by LeerFuente.
    ''' </summary>
    Private Function CompruebaFuente(ByVal Texto As String) As Boolean
        Dim ex As Exception
        Dim df As Font
        Dim f As Integer
        Try
            f = InStr(Texto, ";")
            ' Example: "Arial; 12" gives f = 6, name "Arial" and remainder " 12", which IsNumeric
            ' accepts, so the size is 12. A non-numeric remainder falls back to size 10.
            df = New Font(Mid(Texto, 1, f - 1), CDbl(IIf(IsNumeric(Mid(Texto, f + 1)), Mid(Texto, f + 1), "10")))
            Return True
        Catch ex
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Same parsing as CompruebaFuente, but it returns the Font itself, or Nothing when the text
    ''' has no semicolon or the font cannot be built.
    ''' </summary>
    Private Function LeerFuente(ByVal Texto As String) As Font
        Dim ex As Exception
        Dim df As Font
        Dim f As Integer
        Try
            f = InStr(Texto, ";")
            df = New Font(Mid(Texto, 1, f - 1), CDbl(IIf(IsNumeric(Mid(Texto, f + 1)), Mid(Texto, f + 1), "10")))
            Return df
        Catch ex
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Pre-print check of the field table. Unlike Guardar's check, an empty table fails here, and a
    ''' null PosX or PosY fails because the fallback is "" rather than 0.
    ''' </summary>
    Private Function CompruebaTabla() As Boolean
        Dim Fila As DataRow
        Dim Campo As String
        Dim df As Font
        Dim f As Integer
        Dim i As Integer
        Dim ex As Exception

        If Etiqueta.Impresion.Rows.Count <= 0 Then
            MsgBox("No existen campos en la tabla a mostrar en el listado", MsgBoxStyle.Exclamation)
            Return False
        End If
        For Each Fila In Etiqueta.Impresion.Rows
            ' Starting at 1 skips the Indice column, and only columns 1 to 4 have checks.
            For i = 1 To Etiqueta.Impresion.Columns.Count - 1
                Select Case i
                    Case 1
                        ''comprueba que esta asignado el campo de datos
                        Campo = ExtraeCampo(Fila("Nombre"), "")
                        If Me.cmbDisponibles.FindStringExact(Campo) < 0 Then
                            MsgBox("No exíste el campo de datos seleccionado para el indice '" & ExtraeCampo(Fila("Indice"), "") & "'", MsgBoxStyle.Information)
                            Return False
                        End If
                    Case 2
                        If Not IsNumeric(ExtraeCampo(Fila("PosX"), "")) Then
                            MsgBox("El valor indicado como Posición X para el indice '" & ExtraeCampo(Fila("Indice"), "") & "' no es un entero válido", MsgBoxStyle.Information)
                            Return False
                        End If
                    Case 3
                        If Not IsNumeric(ExtraeCampo(Fila("PosY"), "")) Then
                            MsgBox("El valor indicado como Posición Y para el indice '" & ExtraeCampo(Fila("Indice"), "") & "' no es un entero válido", MsgBoxStyle.Information)
                            Return False
                        End If
                    Case 4
                        Try
                            f = InStr(ExtraeCampo(Fila("Fuente"), ""), ";")
                            df = New Font(Mid(ExtraeCampo(Fila("Fuente"), ""), 1, f - 1), CDbl(TextoNumerico(Mid(ExtraeCampo(Fila("Fuente"), ""), f + 1), "10")))
                        Catch ex
                            MsgBox("La fuente indicada para el Indice '" & ExtraeCampo(Fila("Indice"), "") & "' no es válida seleccione otra fuente", MsgBoxStyle.Critical)
                            Return False
                        End Try
                End Select
            Next
        Next
        Return True
    End Function

    ''' <summary>
    ''' Placeholder text drawn in preview and print instead of real data. Unlisted names return
    ''' Nothing, which also stops further pages in Documento_PrintPage.
    ''' </summary>
    Private Function TextoCampo(ByVal Campo As String) As String
        Select Case Campo
            Case "Codigo de Cliente"
                Return "0001"
            Case "Nombre"
                Return "XXXXXX"
            Case "Direccion"
                Return "XXXXXXXXXXXXX"
            Case "Poblacion"
                Return "XXXXXXXXXXXXX"
            Case "Provincia"
                Return "XXXXXXXXXXXXX"
            Case "Pais"
                Return "XXXXXXXXXXXXX"
            Case "Telefono"
                Return "XXXXXXXXXXXXX"
            Case "Movil"
                Return "XXXXXXXXXXXXX"
            Case "EMail"
                Return "XXXXXXXXXXXXX"
            Case "Fax"
                Return "XXXXXXXXXXXXX"
            Case "Fecha Cumpleaños"
                Return "XXXXXXXXXXXXX"
        End Select
    End Function

    Private Sub txtAlto_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtAncho_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Sends the layout straight to the label printer with the selected paper, resetting the page
    ''' counter before and after so the two-page limit applies to this run.
    ''' </summary>
    Private Sub Imprimir()
        ''Ocultamos las celdas de textos
        Me.cPosX.ColumnTexto.Hide()
        Me.cPosY.ColumnTexto.Hide()
        Me.cFuente.ColumnBoton.Hide()
        Documento.PrinterSettings.PrinterName = ImpresorasDef.ImpresoraEtiq
        Documento.DefaultPageSettings.PaperSize = cmbTamañoPapel.SelectedItem
        Hoja = 0
        Documento.Print()
        Hoja = 0
    End Sub

    ''' <summary>
    ''' Maps toolbar button positions to actions. Reordering or inserting toolbar buttons changes
    ''' these indices, so the cases must be updated with it.
    ''' </summary>
    Private Sub Barra_ButtonClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolBarButtonClickEventArgs) Handles Barra.ButtonClick
        Select Case Barra.Buttons.IndexOf(e.Button)
            Case 1 ''Cerrar
                Ok = False
                Me.Close()
            Case 3 ''Nuevo
                Nuevo()
            Case 4 ''Modificar
                Modificar()
            Case 5 ''Guardar
                Guardar()
            Case 6 ''Deshacer
                Cancelar()
            Case 7 ''Eliminar
                Eliminar()
            Case 9 ''abrir
                Abrir()
            Case 11 ''previsualizar
                Previsualizar()
            Case 13 ''validar
                Validar()
        End Select
    End Sub

    ''' <summary>
    ''' Accepts the current layout: the caller gets Ok = True and the code in NEtiqueta.
    ''' </summary>
    Private Sub Validar()
        Ok = True
        NEtiqueta = Me.txtCodigo.Text
        Me.Close()
    End Sub

    Private Sub txtCaracter_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' Browsing state: only Nuevo and Abrir are enabled, and the settings group and field buttons
    ''' are locked. Callers re-enable modify, delete or validate afterwards when a layout is loaded.
    ''' </summary>
    Private Sub Bloquear()
        btnNuevo.Enabled = True
        btnModificar.Enabled = False
        btnDeshacer.Enabled = False
        btnGuardar.Enabled = False
        btnEliminar.Enabled = False
        btnValidar.Enabled = False
        gbGeneral.Enabled = False
        btnAñadir.Enabled = False
        btnQuitar.Enabled = False
        btnAbrir.Enabled = True
    End Sub

    ''' <summary>
    ''' Editing state: Guardar and Deshacer are enabled and navigation is disabled. Quitar is
    ''' enabled only when there is a field row to remove.
    ''' </summary>
    Private Sub Desbloquear()
        btnNuevo.Enabled = False
        btnModificar.Enabled = False
        btnDeshacer.Enabled = True
        btnGuardar.Enabled = True
        btnEliminar.Enabled = False
        btnValidar.Enabled = False
        gbGeneral.Enabled = True
        btnAñadir.Enabled = True
        If Etiqueta.Impresion.Rows.Count > 0 Then
            btnQuitar.Enabled = True
        Else
            btnQuitar.Enabled = False
        End If
        btnAbrir.Enabled = False
    End Sub

    ''' <summary>
    ''' Empties every setting and the field table. The paper and field combos go back to their first
    ''' entries when they have any.
    ''' </summary>
    Private Sub Limpiar()
        txtCodigo.Text = ""
        txtNombre.Text = ""
        If cmbTamañoPapel.Items.Count > 0 Then cmbTamañoPapel.SelectedIndex = 0
        txtMargenY.Text = ""
        txtMargenX.Text = ""
        txtEtiquetaY.Text = ""
        txtEtiquetaX.Text = ""
        txtFilas.Text = ""
        txtColumnas.Text = ""
        txtSeparacionY.Text = ""
        txtSeparacionX.Text = ""
        If cmbDisponibles.Items.Count > 0 Then cmbDisponibles.SelectedIndex = 0
        lblFuente.Text = ""
        Etiqueta.Impresion.Rows.Clear()
        Tabla.Refresh()
    End Sub

    ''' <summary>
    ''' Starts a new layout, with the code taken as the highest stored code plus one.
    ''' </summary>
    Private Sub Nuevo()
        Dim Ds As New DataSet

        Desbloquear()
        Limpiar()
        Modif = False
        ConsultaSQL("SELECT max(Codigo) from Etiquetas", Ds)
        ' Example: a stored maximum of "000041" gives 42, formatted to six characters with "0"
        ' fill as "000042". With no rows the "000000" fallback yields code 1.
        txtCodigo.Text = RellenaCar(CDbl(ExtraeCampo(Ds.Tables(0).Rows(0).Item(0), "000000")) + 1, 6, "0")

        Ds.Clear()
        SetFocus2(Me.txtNombre)
    End Sub

    ''' <summary>
    ''' Unlocks the loaded layout for editing and marks it as an existing one, which changes how
    ''' Guardar and Cancelar behave.
    ''' </summary>
    Private Sub Modificar()
        Desbloquear()
        Modif = True
        SetFocus2(Me.txtNombre)
    End Sub

    ''' <summary>
    ''' On confirmation, an edit of an existing layout is reverted by reloading it from the
    ''' database, while a new layout is cleared. Both return to browsing.
    ''' </summary>
    Private Sub Cancelar()
        If MsgBox("¿Desea cancelar los cambios efectuados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            If Modif Then
                Bloquear()
                RellenaTipo()
                Modif = False
            Else
                Bloquear()
                Limpiar()
                Modif = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Detail rows are deleted before the header row for the same code, then the form is cleared
    ''' and locked.
    ''' </summary>
    Private Sub Eliminar()
        If MsgBox("¿Está seguro de eliminar el tipo de etiqueta?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            EjecutaSQL("delete from DetalleEtiquetas where Codigo='" & Replace(Me.txtCodigo.Text, "'", "''") & "'")
            EjecutaSQL("delete from Etiquetas where Codigo='" & Replace(Me.txtCodigo.Text, "'", "''") & "'")
            Limpiar()
            Bloquear()
            btnValidar.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Loads the layout picked in the open dialog. Only a six-character code, matching the code
    ''' format, is acted on, and any other value leaves the form untouched.
    ''' </summary>
    Private Sub Abrir()
        Dim Dlg As New dlgAbrirTipo
        Dlg.Owner = Me
        Dlg.ShowDialog()
        If Len(Dlg.Codigo) = 6 Then
            Limpiar()
            Me.txtCodigo.Text = Dlg.Codigo
            RellenaTipo()
            btnValidar.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Fills the settings from the Etiquetas row for the current code and reloads the field table,
    ''' including TextoPrevio, from DetalleEtiquetas.
    ''' </summary>
    Private Sub RellenaTipo()
        Dim Fila As DataRow
        Dim Ds As New DataSet
        Dim df As Font
        ConsultaSQL("SELECT * FROM Etiquetas WHERE Codigo='" & Replace(Me.txtCodigo.Text, "'", "''") & "'", Ds)
        If Ds.Tables(0).Rows.Count > 0 Then
            For Each Fila In Ds.Tables(0).Rows
                Me.txtNombre.Text = ExtraeCampo(Fila("Nombre"), "")
                ' The stored paper name is matched by its exact display text. If the current
                ' printer has no such paper, the first available size is selected instead.
                Me.cmbTamañoPapel.SelectedIndex = Me.cmbTamañoPapel.FindStringExact(ExtraeCampo(Fila("Papel"), ""))
                If Me.cmbTamañoPapel.SelectedIndex < 0 And Me.cmbTamañoPapel.Items.Count > 0 Then cmbTamañoPapel.SelectedIndex = 0
                Me.txtMargenY.Text = ExtraeCampo(Fila("MargenY"), 0)
                Me.txtMargenX.Text = ExtraeCampo(Fila("MargenX"), 0)
                Me.txtEtiquetaY.Text = ExtraeCampo(Fila("EtiquetaY"), 0)
                Me.txtEtiquetaX.Text = ExtraeCampo(Fila("EtiquetaX"), 0)
                Me.txtFilas.Text = ExtraeCampo(Fila("Filas"), 0)
                Me.txtColumnas.Text = ExtraeCampo(Fila("Columnas"), 0)
                Me.txtSeparacionY.Text = ExtraeCampo(Fila("SeparacionY"), 0)
                Me.txtSeparacionX.Text = ExtraeCampo(Fila("SeparacionX"), 0)
                ' The stored default font is applied only if it parses. Otherwise the label keeps
                ' its previous text.
                If CompruebaFuente(ExtraeCampo(Fila("Fuente"), "")) Then
                    Me.lblFuente.Text = ExtraeCampo(Fila("Fuente"), "")
                    df = LeerFuente(lblFuente.Text)
                    If Not df Is Nothing Then Me.lblFuente.Font = New Font(df.Name, df.Size)
                End If
            Next
            btnEliminar.Enabled = True
            btnModificar.Enabled = True
        End If
        ConsultaSQL4("SELECT Indice, Nombre, PosX, PosY, Fuente, TextoPrevio FROM DetalleEtiquetas WHERE Codigo='" & Replace(Me.txtCodigo.Text, "'", "''") & "'", Etiqueta, "Impresion")
        Tabla.SetDataBinding(Etiqueta, "Impresion")
    End Sub

    Private Sub cmbImpresoras_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.cmbTamañoPapel.Items.Clear()
    End Sub

    ''' <summary>
    ''' Keeps the document's default paper in step with the combo selection.
    ''' </summary>
    Private Sub cmbTamañoPapel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTamañoPapel.SelectedIndexChanged
        If cmbTamañoPapel.SelectedIndex >= 0 Then
            Documento.PrinterSettings.DefaultPageSettings.PaperSize = cmbTamañoPapel.SelectedItem
        End If
    End Sub

    ''' <summary>
    ''' Shared cell-format handler for all grid columns: it paints every cell of the current row
    ''' with the highlight brush and the others white.
    ''' </summary>
    Private Sub FormatGridRow(ByVal sender As Object, ByVal e As DataGridFormatCellEventArgs) Handles cIndice.SetCellFormat, cNombre.SetCellFormat, _
                                                                                                    cPosY.SetCellFormat, cPosX.SetCellFormat, cFuente.SetCellFormat
        If e.Row = Tabla.CurrentRowIndex Then
            e.BackBrush = Me.currentRowBackBrush
        Else
            e.BackBrush = Me.NoBackBrush
        End If
    End Sub

    ''' <summary>
    ''' Hides the in-place text editor when the Indice or Nombre column gets focus, so these two
    ''' columns are not typed into directly.
    ''' </summary>
    Private Sub Tabla_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.CurrentCellChanged
        If Tabla.CurrentCell.ColumnNumber = 0 Then cIndice.TextBox.Hide()
        If Tabla.CurrentCell.ColumnNumber = 1 Then cNombre.TextBox.Hide()
    End Sub

    Private Sub cmbDisponibles_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDisponibles.SelectedIndexChanged

    End Sub

    Private Sub Tabla_Navigate(ByVal sender As System.Object, ByVal ne As System.Windows.Forms.NavigateEventArgs) Handles Tabla.Navigate

    End Sub

    Private Sub ppdImpresion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ppdImpresion.Load

    End Sub

    ''' <summary>
    ''' The six sheet-dimension boxes all pass 6 to FormatoTextBox, while the name box passes 55.
    ''' </summary>
    Private Sub txtSeparacionY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSeparacionY.TextChanged
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub txtMargenY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMargenY.TextChanged
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub txtMargenX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMargenX.TextChanged
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub txtEtiquetaY_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEtiquetaY.TextChanged
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub txtEtiquetaX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEtiquetaX.TextChanged
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub txtSeparacionX_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSeparacionX.TextChanged
        FormatoTextBox(sender, 6)
    End Sub
End Class
