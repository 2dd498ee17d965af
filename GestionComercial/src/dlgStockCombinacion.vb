''' <summary>
''' Edits one article combination (article number, size and colour, set in the public fields before
''' the form is shown): its stock per warehouse, its barcode and grids of customer and supplier
''' references. On load, GenerarTablaStock fills the warehouse grid from the database, and the
''' locations button opens a child dialog for the selected warehouse and rebuilds that grid when the
''' child returns OK. The two reference grids share the editing-control field textoDgReferencias.
''' EditingControlShowing sets it and attaches either an autocomplete list or a text formatter,
''' CellEndEdit detaches the formatter and copies number and name from the matching record, and
''' RowValidating rejects duplicate or unknown entries. The stock grid follows the same
''' attach/detach pattern with its own field, EditingControlNum.
''' </summary>
Public Class dlgStockCombinacion

    ''' <summary>
    ''' NArticulo, Talla and Color must be assigned before the form loads, because GenerarTablaStock
    ''' runs in Load and filters on them; the barcode duplicate check, the locations dialog and the
    ''' label buffer also use them.
    ''' </summary>
    Public NArticulo As String
    Public Referencia As String
    Public Nombre As String
    Public Talla As String
    Public Color As String
    ''' <summary>
    ''' Passed unchanged to the locations dialog.
    ''' </summary>
    Public ControlLotes As Boolean


    ''' <summary>
    ''' Closes with Cancel so the caller can tell the dialog was abandoned.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        If ckCombinacionDisponible.Checked Then

        End If

        ' VB's And does not short-circuit, so CompruebaEANDuplicado runs even when the box is
        ' blank; the blank test only decides whether its result can trigger the prompt. Answering
        ' No keeps the dialog open for correction, and Yes falls through to close with OK.
        If txtCodBarras.Text.Trim <> "" And clsDatosArticulo.CompruebaEANDuplicado(txtCodBarras.Text, NArticulo, Talla, Color) Then
            If MsgBox("El codigo de barras introducido ya existe para otra combinación, ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' The stock group box is editable only while the availability box is ticked.
    ''' </summary>
    Private Sub ckCombinacionDisponible_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCombinacionDisponible.CheckedChanged
        If ckCombinacionDisponible.Checked = True Then
            gbStock.Enabled = True
        Else
            gbStock.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Starting the edit on a single click raises EditingControlShowing at once, so the
    ''' autocomplete or formatter is ready before typing; True selects the existing text.
    ''' </summary>
    Private Sub dgReferenciasClientes_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgReferenciasClientes.CellClick
        dgReferenciasClientes.BeginEdit(True)
    End Sub

    Private Sub dgReferenciasClientes_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgReferenciasClientes.CellContentClick

    End Sub

    Private Sub dgReferenciasClientes_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgReferenciasClientes.CellEndEdit
        ' DataGridView reuses one editing control for many cells, so the TextChanged handlers are
        ' removed when each edit ends. Without this, each edit of a free-text cell would add
        ' another subscription and the formatter would run several times per keystroke. Removing a
        ' handler that is not attached does nothing, so both are removed unconditionally.
        If Not textoDgReferencias Is Nothing Then
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgNumeroReferencias_TextChanged
        End If

        Dim Ds As New DataSet

        ' The number column is recognised by index 0 here, while the name column is matched by
        ' name. Moving the number column away from index 0 would break this branch and the
        ' duplicate check in RowValidating.
        If e.ColumnIndex = 0 Then
            'Nº de cliente

            If dgReferenciasClientes(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ' Doubling single quotes keeps the typed value inside the SQL string literal.
                ConsultaSQL("SELECT * FROM Clientes WHERE NCLiente='" & Replace(CStr(dgReferenciasClientes(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'", Ds)

                ' If no customer matches, the cell keeps the typed text and RowValidating later
                ' rejects the row.
                If Ds.Tables(0).Rows.Count > 0 Then
                    ' Both columns are rewritten from the same record so number and name stay
                    ' paired; for example, typing a name whose record has number C001 also fills
                    ' C001 into the number column.
                    dgReferenciasClientes(cNClienteRefCli.Name, e.RowIndex).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NCliente"), "", "dd/MM/yy")
                    dgReferenciasClientes(cClienteRefCli.Name, e.RowIndex).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                End If
            End If
        ElseIf dgReferenciasClientes.Columns(e.ColumnIndex).Name = cClienteRefCli.Name Then
            'Nombre cliente
            If dgReferenciasClientes(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ConsultaSQL("SELECT * FROM Clientes WHERE Nombre='" & Replace(CStr(dgReferenciasClientes(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'", Ds)

                If Ds.Tables(0).Rows.Count > 0 Then
                    dgReferenciasClientes(cNClienteRefCli.Name, e.RowIndex).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NCliente"), "", "dd/MM/yy")
                    dgReferenciasClientes(cClienteRefCli.Name, e.RowIndex).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Shared by both reference grids; it holds the most recent editing control so that CellEndEdit
    ''' can detach handlers from it.
    ''' </summary>
    Private textoDgReferencias As DataGridViewTextBoxEditingControl

    Private Sub dgReferenciasClientes_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgReferenciasClientes.EditingControlShowing

        If dgReferenciasClientes.SelectedCells.Count > 0 Then

            ' The column is read from the first selected cell, not from the event arguments, so
            ' this relies on the selection being the cell being edited.
            Select Case dgReferenciasClientes.Columns(dgReferenciasClientes.SelectedCells(0).ColumnIndex).Name
                Case cNClienteRefCli.Name
                    textoDgReferencias = e.Control

                    Dim Ds As New DataSet

                    textoDgReferencias.AutoCompleteSource = AutoCompleteSource.CustomSource
                    textoDgReferencias.AutoCompleteMode = AutoCompleteMode.SuggestAppend

                    Dim listaSugerida As New AutoCompleteStringCollection()

                    ' The suggestion list is reloaded from the Clientes table each time an edit
                    ' starts in this column, so customers added elsewhere appear without reopening
                    ' the dialog.
                    ConsultaSQL("SELECT NCliente FROM Clientes", Ds)
                    For Each fila As DataRow In Ds.Tables(0).Rows
                        listaSugerida.Add(fila("NCliente"))
                    Next

                    textoDgReferencias.AutoCompleteCustomSource = listaSugerida
                Case cClienteRefCli.Name()
                    textoDgReferencias = e.Control

                    Dim Ds As New DataSet

                    textoDgReferencias.AutoCompleteSource = AutoCompleteSource.CustomSource
                    textoDgReferencias.AutoCompleteMode = AutoCompleteMode.SuggestAppend

                    Dim listaSugerida As New AutoCompleteStringCollection()

                    ConsultaSQL("SELECT Nombre FROM Clientes", Ds)
                    For Each fila As DataRow In Ds.Tables(0).Rows
                        listaSugerida.Add(fila("Nombre"))
                    Next

                    textoDgReferencias.AutoCompleteCustomSource = listaSugerida
                ' Other columns get no suggestions and the free-text formatter instead; the
                ' matching CellEndEdit removes it again.
                Case Else
                    textoDgReferencias = e.Control
                    textoDgReferencias.AutoCompleteMode = AutoCompleteMode.None

                    AddHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Passes the edited text box and the code 55 to FormatoTextBox on every change; it is attached
    ''' in the Case Else branches of both EditingControlShowing handlers.
    ''' </summary>
    Public Sub textoDgTextoReferencias_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    Public Sub textoDgNumeroReferencias_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub dgReferenciasClientes_RowValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgReferenciasClientes.RowValidating
        ' Skips the placeholder new row, so leaving it without typing does not raise the messages
        ' below.
        If dgReferenciasClientes.Rows(e.RowIndex).IsNewRow Then Exit Sub

        'comprueba si ya hay otro campo rellenado
        Dim Cancelar As Boolean

        ' Compares column 0 of the row being left with every other row. For example, if rows 0 and
        ' 2 both hold C001, validating row 2 finds i = 0 and cancels. A blank number never counts
        ' as a duplicate.
        For i As Integer = 0 To dgReferenciasClientes.Rows.Count - 1
            If CStr(dgReferenciasClientes(0, e.RowIndex).Value) <> "" And dgReferenciasClientes(0, e.RowIndex).Value = dgReferenciasClientes(0, i).Value And i <> e.RowIndex Then
                Cancelar = True
            End If
        Next

        If Cancelar = True Then
            MsgBox("Ya existe una entrada para este cliente", MsgBoxStyle.Exclamation)
            ' Cancelling the validation keeps focus on the row until the user corrects it.
            e.Cancel = True
        Else
            Dim Ds As New DataSet
            ' The lookup uses only the number in column 0, so a row whose name was typed but did
            ' not resolve to a number fails here. A blank number is rejected unless some customer
            ' has an empty number.
            ConsultaSQL("SELECT * FROM Clientes WHERE NCLiente='" & Replace(CStr(dgReferenciasClientes(0, e.RowIndex).Value), "'", "''") & "'", Ds)

            If Ds.Tables(0).Rows.Count > 0 Then
                dgReferenciasClientes(cNClienteRefCli.Name, e.RowIndex).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NCliente"), "", "dd/MM/yy")
                dgReferenciasClientes(cClienteRefCli.Name, e.RowIndex).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            Else
                MsgBox("Debe indicar un cliente valido.", MsgBoxStyle.Information)
                e.Cancel = True
            End If

        End If
    End Sub

    Private Sub dgReferenciasProveedores_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgReferenciasProveedores.CellClick
        dgReferenciasProveedores.BeginEdit(True)
    End Sub

    Private Sub dgReferenciasProveedores_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgReferenciasProveedores.CellEndEdit
        If Not textoDgReferencias Is Nothing Then
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgNumeroReferencias_TextChanged
        End If

        Dim Ds As New DataSet
        ' Mirrors the customer grid's CellEndEdit, but both columns are matched by name rather
        ' than index.
        Select Case dgReferenciasProveedores.Columns(e.ColumnIndex).Name
            Case cNProveedorRefPro.Name
                If dgReferenciasProveedores(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(CStr(dgReferenciasProveedores(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'", Ds)

                    If Ds.Tables(0).Rows.Count > 0 Then
                        dgReferenciasProveedores(cNProveedorRefPro.Name, e.RowIndex).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NProveedor"), "", "dd/MM/yy")
                        dgReferenciasProveedores(cProveedorRefPro.Name, e.RowIndex).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                    End If
                End If
            Case cProveedorRefPro.Name
                If dgReferenciasProveedores(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ConsultaSQL("SELECT * FROM Proveedores WHERE Nombre='" & Replace(CStr(dgReferenciasProveedores(e.ColumnIndex, e.RowIndex).Value), "'", "''") & "'", Ds)

                    If Ds.Tables(0).Rows.Count > 0 Then
                        dgReferenciasProveedores(cNProveedorRefPro.Name, e.RowIndex).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NProveedor"), "", "dd/MM/yy")
                        dgReferenciasProveedores(cProveedorRefPro.Name, e.RowIndex).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                    End If
                End If
            ' Other columns need no lookup; only the handler cleanup above applies to them.
            Case Else

        End Select
    End Sub

    ''' <summary>
    ''' Same scheme as the customer grid, using the Proveedores table and writing into the same
    ''' shared textoDgReferencias field.
    ''' </summary>
    Private Sub dgReferenciasProveedores_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgReferenciasProveedores.EditingControlShowing

        If dgReferenciasProveedores.SelectedCells.Count > 0 Then

            Select Case dgReferenciasProveedores.Columns(dgReferenciasProveedores.SelectedCells(0).ColumnIndex).Name
                Case cNProveedorRefPro.Name
                    textoDgReferencias = e.Control

                    Dim Ds As New DataSet

                    textoDgReferencias.AutoCompleteSource = AutoCompleteSource.CustomSource
                    textoDgReferencias.AutoCompleteMode = AutoCompleteMode.SuggestAppend

                    Dim listaSugerida As New AutoCompleteStringCollection()

                    ConsultaSQL("SELECT NProveedor FROM Proveedores", Ds)
                    For Each fila As DataRow In Ds.Tables(0).Rows
                        listaSugerida.Add(fila("NProveedor"))
                    Next

                    textoDgReferencias.AutoCompleteCustomSource = listaSugerida
                Case cProveedorRefPro.Name()
                    textoDgReferencias = e.Control

                    Dim Ds As New DataSet

                    textoDgReferencias.AutoCompleteSource = AutoCompleteSource.CustomSource
                    textoDgReferencias.AutoCompleteMode = AutoCompleteMode.SuggestAppend

                    Dim listaSugerida As New AutoCompleteStringCollection()

                    ConsultaSQL("SELECT Nombre FROM Proveedores", Ds)
                    For Each fila As DataRow In Ds.Tables(0).Rows
                        listaSugerida.Add(fila("Nombre"))
                    Next

                    textoDgReferencias.AutoCompleteCustomSource = listaSugerida
                Case Else
                    textoDgReferencias = e.Control
                    textoDgReferencias.AutoCompleteMode = AutoCompleteMode.None

                    AddHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Same rules as the customer grid's RowValidating: there must be no other row with the same
    ''' supplier number in column 0, and the number must exist in Proveedores.
    ''' </summary>
    Private Sub dgReferenciasProveedores_RowValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgReferenciasProveedores.RowValidating
        If dgReferenciasProveedores.Rows(e.RowIndex).IsNewRow Then Exit Sub

        'comprueba si ya hay otro campo rellenado
        Dim Cancelar As Boolean

        For i As Integer = 0 To dgReferenciasProveedores.Rows.Count - 1
            If CStr(dgReferenciasProveedores(0, e.RowIndex).Value) <> "" And dgReferenciasProveedores(0, e.RowIndex).Value = dgReferenciasProveedores(0, i).Value And i <> e.RowIndex Then
                Cancelar = True
            End If
        Next

        If Cancelar = True Then
            MsgBox("Ya existe una entrada para este proveedor", MsgBoxStyle.Exclamation)
            e.Cancel = True
        Else
            Dim Ds As New DataSet
            ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & Replace(CStr(dgReferenciasProveedores(0, e.RowIndex).Value), "'", "''") & "'", Ds)

            If Ds.Tables(0).Rows.Count > 0 Then
                dgReferenciasProveedores(cNProveedorRefPro.Name, e.RowIndex).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NProveedor"), "", "dd/MM/yy")
                dgReferenciasProveedores(cProveedorRefPro.Name, e.RowIndex).Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            Else
                MsgBox("Debe indicar un proveedor valido.", MsgBoxStyle.Information)
                e.Cancel = True
            End If

        End If

    End Sub

    ''' <summary>
    ''' Formats the second barcode box with the same code, 55, used for free-text grid cells.
    ''' </summary>
    Private Sub txtCodBarras2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodBarras2.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub btnUbicacionesStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUbicacionesStock.Click

        ' If the warehouse module flag is off or no stock cell is selected, the button is hidden
        ' instead, and nothing in this dialog shows it again.
        If moduloAlmacen And dgStockAlmacenes.SelectedCells.Count > 0 Then
            Dim Dlg As New dlgUbicacionesCombinacion
            Dlg.Owner = Me

            Dlg.NArticulo = NArticulo
            Dlg.Talla = Talla
            Dlg.Color = Color
            Dlg.ControlLotes = ControlLotes
            ' The warehouse is taken from the row of the first selected cell, and its name from
            ' the same row is used for the caption.
            Dlg.NAlmacen = dgStockAlmacenes(cNAlmacenStock.Name, dgStockAlmacenes.SelectedCells(0).RowIndex).Value

            Dlg.ControlLotes = ControlLotes

            Dlg.Text = "Ubicaciones de la combinación en el Almacén '" & dgStockAlmacenes(cNomAlmacenStock.Name, dgStockAlmacenes.SelectedCells(0).RowIndex).Value & "'"

            ' The grid is rebuilt only on OK, so that its totals, summed from StockUbicacion,
            ' reflect what is stored after the child dialog.
            If Dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                GenerarTablaStock()
            End If
        Else
            btnUbicacionesStock.Visible = False
        End If
    End Sub

    Private Sub GenerarTablaStock()
        ' Clearing first lets this run again after the locations dialog without duplicating rows.
        dgStockAlmacenes.Rows.Clear()

        Dim Dt As New DataTable
        ' The left join from Almacenes keeps every warehouse, even those with no stock record for
        ' this combination. T1 limits StockArticulos to this article, size and colour, and
        ' ISNULL(...,'') makes a NULL size or colour match an empty string passed in. StockActual
        ' sums the location quantities per warehouse. For example, a warehouse with locations of 5
        ' and 3 shows 8, while a warehouse with no records gets NULL in both StockMin and
        ' StockActual.
        ConsultaSQL("Select Almacenes.NAlmacen,Almacenes.Nombre as NomAlmacen,T1.StockMin,SUM(StockUbicacion.Cantidad) AS StockActual " & _
                    "From Almacenes LEFT OUTER JOIN " & _
                    "(SELECT NArticulo,NAlmacen,Talla,Color,StockMin FROM StockArticulos " & _
                    "WHERE StockArticulos.NArticulo='" & Replace(NArticulo, "'", "''") & "' and isnull(StockArticulos.Color,'')='" & Replace(Color, "'", "''") & "' and ISNULL(StockArticulos.Talla,'')='" & Replace(Talla, "'", "''") & "') as T1 LEFT OUTER JOIN " & _
                    "StockUbicacion ON T1.NArticulo=StockUbicacion.NArticulo AND ISNULL(T1.Color,'')=ISNULL(StockUbicacion.Color,'') " & _
                    "AND ISNULL(T1.Talla,'')=ISNULL(StockUbicacion.Talla,'') AND T1.NAlmacen=StockUbicacion.NAlmacen ON Almacenes.NAlmacen=T1.NAlmacen " & _
                    "GROUP BY Almacenes.NAlmacen,Almacenes.Nombre,T1.StockMin " & _
                    "ORDER BY Almacenes.NAlmacen", Dt, -1)

        ' Because every warehouse row is kept, zero rows means the Almacenes table itself is
        ' empty.
        If Dt.Rows.Count > 0 Then
            For Each R As DataRow In Dt.Rows
                Dim NuevoIndice As Integer = dgStockAlmacenes.Rows.Add()
                dgStockAlmacenes.Rows(NuevoIndice).Cells(cNAlmacenStock.Name).Value = ExtraeCampo(R.Item("NAlmacen"), "", "dd/MM/yy")
                dgStockAlmacenes.Rows(NuevoIndice).Cells(cNomAlmacenStock.Name).Value = ExtraeCampo(R.Item("NomAlmacen"), "", "dd/MM/yy")
                dgStockAlmacenes.Rows(NuevoIndice).Cells(cStockActual.Name).Value = ExtraeCampo(R.Item("StockActual"), "", "dd/MM/yy")
                dgStockAlmacenes.Rows(NuevoIndice).Cells(cStockMinimo.Name).Value = ExtraeCampo(R.Item("StockMin"), "", "dd/MM/yy")
            Next
        Else
            MsgBox("No hay almacenes. Cree un almacén como minimo para poder realizar operaciones de stock.", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub dgReferenciasProveedores_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgReferenciasProveedores.CellContentClick

    End Sub

    Private Sub dgStockAlmacenes_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgStockAlmacenes.CellClick
        dgStockAlmacenes.BeginEdit(True)
    End Sub

    Private Sub dgStockAlmacenes_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgStockAlmacenes.CellContentClick

    End Sub


    ''' <summary>
    ''' Holds the stock grid's current numeric editing control, so CellEndEdit can detach its
    ''' formatter; it is separate from textoDgReferencias.
    ''' </summary>
    Private EditingControlNum As DataGridViewTextBoxEditingControl

    Private Sub dgStockAlmacenes_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgStockAlmacenes.CellEndEdit
        ' Detaches the formatter for the same reason as in the reference grids: the editing
        ' control is reused across cells.
        If Not EditingControlNum Is Nothing Then
            RemoveHandler EditingControlNum.TextChanged, AddressOf textoDgDecimal_TextChanged
        End If
    End Sub

    Private Sub dgStockAlmacenes_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgStockAlmacenes.EditingControlShowing
        If dgStockAlmacenes.SelectedCells.Count > 0 Then

            Select Case dgStockAlmacenes.Columns(dgStockAlmacenes.SelectedCells(0).ColumnIndex).Name
                ' Only the minimum and current stock columns get the numeric formatter; other
                ' columns are edited without one.
                Case cStockMinimo.Name, cStockActual.Name
                    EditingControlNum = e.Control

                    AddHandler EditingControlNum.TextChanged, AddressOf textoDgDecimal_TextChanged
                Case Else

            End Select
        End If
    End Sub

    ''' <summary>
    ''' Passes the edited text box and the code 6 to FormatoTextBox on every change in the stock
    ''' columns.
    ''' </summary>
    Public Sub textoDgDecimal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 6)
    End Sub


    Private Sub dlgStockCombinacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Requires NArticulo, Talla and Color to be set already, since the query is built from
        ' them.
        GenerarTablaStock()
    End Sub


    Private Sub btnAsignarCodigoBarras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsignarCodigoBarras.Click
        Dim sCodigo As String
        Dim sAux As String

        ' Exactly 12 characters are treated as a code without its check digit, and the result of
        ' CalculaDigitoEAN13 is appended. Any other length, including an existing 13-digit code or
        ' an empty box, falls to the else branch and replaces the text with a generated code.
        If Len(txtCodBarras.Text) = 12 Then
            txtCodBarras.Text = txtCodBarras.Text & CalculaDigitoEAN13(txtCodBarras.Text)

        Else 'generamos un nuevo codigo
            sCodigo = ""
            sAux = clsDatosArticulo.GenerarCodigoEANAutomatico(sCodigo)
            ' The generated value is accepted only if it has exactly 13 characters; otherwise the
            ' box keeps its previous text and a message is shown.
            If Len(sAux) = 13 Then
                txtCodBarras.Text = sAux
            Else
                MsgBox("", MsgBoxStyle.Information)
            End If
        End If

    End Sub

    Private Sub txtCodBarras_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodBarras.TextChanged

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Adds this combination (article, size and colour) to the label buffer in
        ' clsDiseñosEtiquetas with fixed values for the remaining arguments.
        clsDiseñosEtiquetas.AñadirArticuloAlBufer(NArticulo, Talla, Color, 1, "", -1, "", 1.0)
    End Sub
End Class
