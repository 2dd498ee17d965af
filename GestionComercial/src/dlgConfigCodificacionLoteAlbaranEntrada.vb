''' <summary>
''' Dialog that edits which fields, in which order, make up the lot code for incoming delivery
''' notes, plus a flag that requires lot validation. On load it fills the field combo with six codes
''' 0–5, loads the saved rows into the grid in Indice order, and builds a sample code. Ending a cell
''' edit revalidates that row and rebuilds the sample in lbEjemploFormato. Accept rewrites both
''' configuration tables from the grid. Each row's grid position is saved as Indice, so the order
''' shown is the order stored.
''' </summary>
Public Class dlgConfigCodificacionLoteAlbaranEntrada
    ''' <summary>
    ''' Holds the Longitud editing control between EditingControlShowing, which attaches its
    ''' TextChanged handler, and CellEndEdit, which detaches it.
    ''' </summary>
    Private EditingControlTexto As DataGridViewTextBoxEditingControl

    Private Sub dlgConfigCodificacionLoteAlbaranEntrada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter is passed to SendEnter with the form itself, and Escape behaves like the
            ' Cancel button.
            Call SendEnter(Me)
        ElseIf e.KeyCode = Keys.Escape Then
            btnCancelar.PerformClick()
        End If
    End Sub

    Private Sub dlgConfigCodificacionLoteAlbaranEntrada_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The combo must be filled before the rows are loaded, so that the stored Campo codes can
        ' match its values.
        CargarCombo()
        CargarTabla()
        CargarEjemplo()
    End Sub
    Private Sub CargarCombo()
        ' The columns are added without a type, so Valor holds the codes as strings "0" to "5".
        ' The saved Campo values, read back with CStr, compare against these.
        Dim dt As New DataTable
        dt.Columns.Add("Campo")
        dt.Columns.Add("Valor")
        dt.Rows.Add("Año", 0)
        dt.Rows.Add("Nº Albarán", 1)
        dt.Rows.Add("Serie Albarán", 2)
        dt.Rows.Add("Número Albarán", 3)
        dt.Rows.Add("Número Incremental", 4)
        dt.Rows.Add("Letra Incremental", 5)
        cCampo.ValueMember = "Valor"
        cCampo.DisplayMember = "Campo"
        cCampo.DataSource = dt
    End Sub
    Private Sub CargarTabla()
        Dim dtCampos As New DataTable

        Call ConsultaSQL("SELECT * FROM ConfiguracionCodificacionLotesAlbaranEntrada ORDER BY Indice" _
                , dtCampos, -1)

        For Each Fila As DataRow In dtCampos.Rows

            ' Rows.Add() returns the index of the appended row, which is then used to fill its
            ' cells.
            Dim Indice As Integer = Tabla.Rows.Add()
            ' Campo holds the combo's value code, and the cell displays the matching label.
            Tabla.Rows(Indice).Cells(cCampo.Name).Value = CStr(ExtraeCampo(Fila("Campo"), "", "dd/MM/yy"))
            Tabla.Rows(Indice).Cells(cLongitud.Name).Value = ExtraeCampo(Fila("Longitud"), "", "dd/MM/yy")
        Next

        Call ConsultaSQL("SELECT * FROM ConfiguracionValidacionLotesEntrada", dtCampos, -1)
        If dtCampos.Rows.Count > 0 Then
            ' Only the first row of the validation table is read. If the table is empty, the check
            ' box keeps its designer state.
            chRequerirValidacion.Checked = ExtraeCampo(dtCampos.Rows(0)("RequerirValidacion"), False, "dd/MM/yy")
        End If

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Committing the pending edit raises CellEndEdit, so the row being edited is validated
        ' before its ErrorText is checked below.
        Tabla.EndEdit()
        ValidateChildren()
        Dim Album As String
        ' The validation flag is replaced before the rows are checked, so it is stored even when
        ' the loop below exits on a row error.
        EjecutaSQL("DELETE ConfiguracionValidacionLotesEntrada", True, Nothing, Nothing)
        ' The flag is written as 1 or 0.
        EjecutaSQL("INSERT INTO ConfiguracionValidacionLotesEntrada(RequerirValidacion) VALUES ( '" & IIf(chRequerirValidacion.Checked = True, 1, 0) & "')", True, Nothing, Nothing)
        For Each Fila As DataGridViewRow In Tabla.Rows
            If Not Fila.IsNewRow Then
                If Fila.ErrorText <> "" Then
                    MsgBox("Hay errores en alguna de las filas. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                    Fila.Selected = True
                    ' Scrolls the grid so the first row with an error is visible.
                    Tabla.FirstDisplayedCell = Fila.Cells(0)
                    Exit Sub
                End If
            End If

        Next
        ' The old rows are deleted only after every row has passed the error check, and all grid
        ' rows are then inserted again.
        EjecutaSQL("DELETE ConfiguracionCodificacionLotesAlbaranEntrada", True, Nothing, Nothing)
        For Each Fila As DataGridViewRow In Tabla.Rows
            If Not Fila.IsNewRow Then

                ' An empty length is stored as SQL NULL. Any other length is quoted, with embedded
                ' single quotes doubled.
                If CStr(Fila.Cells(cLongitud.Name).Value) = "" Then
                    Album = "NULL"
                Else
                    Album = "'" & Replace(CStr(Fila.Cells(cLongitud.Name).Value), "'", "''") & "'"
                End If
                ' Fila.Index becomes Indice, which CargarTabla later uses in its ORDER BY.
                EjecutaSQL("INSERT INTO ConfiguracionCodificacionLotesAlbaranEntrada(Indice,Campo,Longitud) VALUES ( '" & CStr(Fila.Index) _
                   & "','" & Fila.Cells(cCampo.Name).Value & "'," & Album & ")" _
                   , True, Nothing, Nothing)
            End If

        Next
        Me.Close()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub Tabla_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellEndEdit
        If Not EditingControlTexto Is Nothing Then
            ' The grid reuses one editing control across cells, so without this removal each new
            ' edit of Longitud would add another TextChanged handler.
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
        End If
        Call ValidarDatosFila(e.RowIndex)
        CargarEjemplo()

    End Sub
    ''' <summary>
    ''' Builds the sample by joining a piece for each row in grid order. If a row has error text,
    ''' the method stops and the previous sample stays on the label. For example, a Serie row
    ''' followed by a Número row of length 3 gives "A" &amp; Format(1, "000") = "A001".
    ''' </summary>
    Private Sub CargarEjemplo()
        Dim strEjemplo As String
        For Each Fila As DataGridViewRow In Tabla.Rows
            Select Case Fila.Cells(cCampo.Name).Value
                Case 0
                    If Fila.ErrorText <> "" Then
                        Exit Sub
                    End If
                    If CStr(Fila.Cells(cLongitud.Name).Value) = "2" Then
                        ' Length 2 keeps the last two digits of the current year, and length 4
                        ' keeps the whole year.
                        strEjemplo &= Mid(Now.Year, 3, 2)
                    ElseIf CStr(Fila.Cells(cLongitud.Name).Value) = "4" Then
                        strEjemplo &= Now.Year
                    End If
                Case 1
                    If Fila.ErrorText <> "" Then
                        Exit Sub
                    End If
                    ' Shows a delivery note number as "A", two year digits and five zeros.
                    strEjemplo &= "A" & Mid(Now.Year, 3, 2) & "00000"
                Case 2
                    If Fila.ErrorText <> "" Then
                        Exit Sub
                    End If
                    strEjemplo &= "A"
                Case 3
                    If Fila.ErrorText <> "" Then
                        Exit Sub
                    End If
                    ' PadLeft builds a mask of Longitud zeros, so 1 is shown zero-padded to that
                    ' width. For example, a length of 5 gives "00001".
                    strEjemplo &= Format(1, "0".PadLeft(CInt(Fila.Cells(cLongitud.Name).Value), "0"c))
                Case 4
                    If Fila.ErrorText <> "" Then
                        Exit Sub
                    End If
                    strEjemplo &= Format(1, "0".PadLeft(CInt(Fila.Cells(cLongitud.Name).Value), "0"c))
                Case 5
                    If Fila.ErrorText <> "" Then
                        Exit Sub
                    End If
                    strEjemplo &= "A"
            End Select

        Next
        lbEjemploFormato.Text = strEjemplo


    End Sub

    Private Sub Tabla_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles Tabla.DataError
        ' Handling this event stops the grid from showing its own error dialog when a cell value
        ' fails to convert or format.
        e.Cancel = True

    End Sub

    Private Sub Tabla_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Tabla.EditingControlShowing
        If Tabla.SelectedCells.Count > 0 Then
            ' Only the Longitud column gets the TextChanged hook, and FormatoTextBox is called
            ' with mode 1.
            If Tabla.Columns(Tabla.CurrentCell.ColumnIndex).Name = cLongitud.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub
    Public Sub editingControlNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call FormatoTextBox(sender, 1)
    End Sub
    ''' <summary>
    ''' Sets ErrorText on the row from the rule for its field code. Year needs a length of exactly 2
    ''' or 4. Número Albarán and Número Incremental need some length. Nº Albarán, Serie and Letra
    ''' need an empty length. The new-row placeholder is skipped.
    ''' </summary>
    Private Sub ValidarDatosFila(ByVal Fila As Integer)
        If Tabla.Rows(Fila).IsNewRow Then
            Exit Sub
        End If
        ' Clearing the error first means that a row which now passes has its earlier error
        ' removed.
        Tabla.Rows(Fila).ErrorText = ""
        Select Case Tabla.Rows(Fila).Cells(cCampo.Name).Value
            Case 0
                If CStr(Tabla.Rows(Fila).Cells(cLongitud.Name).Value) = "" Then
                    Tabla.Rows(Fila).ErrorText = "Debe seleccionar la longitud del campo"
                    Exit Sub
                ElseIf CStr(Tabla.Rows(Fila).Cells(cLongitud.Name).Value) <> "2" And _
                        CStr(Tabla.Rows(Fila).Cells(cLongitud.Name).Value) <> "4" Then
                    Tabla.Rows(Fila).ErrorText = "La longitud del campo seleccionada no es correcta"
                    Exit Sub
                End If
            Case 1
                If CStr(Tabla.Rows(Fila).Cells(cLongitud.Name).Value) <> "" Then
                    Tabla.Rows(Fila).ErrorText = "No es necesario especificar la longitud de este campo"
                    Exit Sub
                End If
            Case 2
                If CStr(Tabla.Rows(Fila).Cells(cLongitud.Name).Value) <> "" Then
                    Tabla.Rows(Fila).ErrorText = "No es necesario especificar la longitud de este campo"
                    Exit Sub
                End If
            Case 3
                If CStr(Tabla.Rows(Fila).Cells(cLongitud.Name).Value) = "" Then
                    Tabla.Rows(Fila).ErrorText = "Debe especificar la longitud de este campo"
                    Exit Sub
                End If
            Case 4
                If CStr(Tabla.Rows(Fila).Cells(cLongitud.Name).Value) = "" Then
                    Tabla.Rows(Fila).ErrorText = "Debe especificar la longitud de este campo"
                    Exit Sub
                End If
            Case 5
                If CStr(Tabla.Rows(Fila).Cells(cLongitud.Name).Value) <> "" Then
                    Tabla.Rows(Fila).ErrorText = "No es necesario especificar la longitud de este campo"
                    Exit Sub
                End If

        End Select

    End Sub

End Class
