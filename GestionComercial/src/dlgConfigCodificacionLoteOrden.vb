' Edits the ordered list of segments that make up lot codes for orders, plus a flag that requires
' validation. Each segment is a field code from 0 to 5 with an optional length. On load, the combo
' column gets its six options, saved rows are read in Indice order, and a sample code is built.
' Every cell edit revalidates its row through ErrorText and rebuilds the sample in
' lbEjemploFormato. Accept stores the flag, stops if any row is marked, and otherwise replaces
' every saved row with the grid contents.
Imports System.Windows.Forms
Imports System.Data.SqlClient

Public Class dlgConfigCodificacionLoteOrden

    ''' <summary>
    ''' Holds the Longitud cell's text editor while it is open, so the TextChanged handler added in
    ''' Tabla_EditingControlShowing can be removed in Tabla_CellEndEdit; the grid reuses the editor,
    ''' so handlers would otherwise pile up across edits.
    ''' </summary>
    Private EditingControlTexto As DataGridViewTextBoxEditingControl

    Private Sub dlgConfigCodificacionLoteOrden_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' Key code 13 is Enter and 27 is Escape.
        If e.KeyCode = 13 Then
            SendEnter(Me) 'Salta el foco de control como cuando se pulsa el tabulador.
        ElseIf e.KeyCode = 27 Then
            btnCancelar.PerformClick()
        End If
    End Sub


    ''' <summary>
    ''' The combo source must exist before CargarTabla fills cCampo cells, and the sample needs the
    ''' loaded rows.
    ''' </summary>
    Private Sub dlgConfigCodificacionLoteOrden_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarCombo()
        CargarTabla()
        CargarEjemplo()
    End Sub

    Private Sub CargarCombo()
        Dim datos As New DataTable
        datos.Columns.Add("Campo")
        datos.Columns.Add("Valor")

        ' These Valor codes are what gets stored in the Campo column and what CargarEjemplo and
        ' ValidarDatosFila branch on.
        datos.Rows.Add("Año", 0)
        datos.Rows.Add("Nº Orden", 1)
        datos.Rows.Add("Serie Orden", 2)
        datos.Rows.Add("Número Orden", 3)
        datos.Rows.Add("Número Incremental", 4)
        datos.Rows.Add("Letra Incremental", 5)

        cCampo.ValueMember = "Valor"
        cCampo.DisplayMember = "Campo"
        cCampo.DataSource = datos

    End Sub

    Private Sub CargarTabla()
        Dim datos As New DataTable

        ConsultaSQL("SELECT * FROM ConfiguracionCodificacionLotesOrden ORDER BY Indice", datos, -1)
        Dim fila As Integer
        For Each row As DataRow In datos.Rows
            fila = Tabla.Rows.Add()
            ' A null Campo or Longitud becomes an empty string. The Campo text must match a Valor
            ' in the combo to display.
            Tabla.Rows(fila).Cells(Me.cCampo.Name).Value = CStr(ExtraeCampo(row.Item("Campo"), "", "dd/MM/yy"))
            Tabla.Rows(fila).Cells(Me.cLongitud.Name).Value = ExtraeCampo(row.Item("Longitud"), "", "dd/MM/yy")
        Next

        ConsultaSQL("SELECT * FROM ConfiguracionValidacionLotesOrden", datos, -1)
        If datos.Rows.Count > 0 Then
            ' Only the first row is read, and a null value yields False.
            chRequerirValidacion.Checked = ExtraeCampo(datos.Rows(0).Item("RequerirValidacion"), False, "dd/MM/yy")
        End If


    End Sub


    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Tabla.EndEdit()
        Me.ValidateChildren()
        EjecutaSQL("DELETE ConfiguracionValidacionLotesOrden", True, Nothing, Nothing)
        ' The flag is stored as '1' or '0'. This write happens before the row error check below,
        ' so it persists even when that check aborts.
        EjecutaSQL("INSERT INTO ConfiguracionValidacionLotesOrden(RequerirValidacion) VALUES ( '" & IIf(chRequerirValidacion.Checked, 1, 0) & "')", True, Nothing, Nothing)

        For Each fila As DataGridViewRow In Tabla.Rows
            If Not fila.IsNewRow Then
                ' ErrorText is only set by ValidarDatosFila after an edit, so rows loaded from the
                ' database and never edited pass this check.
                If fila.ErrorText <> "" Then
                    MsgBox("Hay errores en alguna de las filas. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                    fila.Selected = True
                    Tabla.FirstDisplayedCell = fila.Cells(0)
                    Exit Sub
                End If
            End If
        Next
        ' The whole table is replaced. Because Indice comes from fila.Index, the saved order
        ' equals the grid order; for example, the third row is saved with Indice 2.
        EjecutaSQL("DELETE ConfiguracionCodificacionLotesOrden", True, Nothing, Nothing)

        Dim longitud As String
        For Each fila As DataGridViewRow In Tabla.Rows
            If Not fila.IsNewRow Then
                ' An empty length is saved as NULL; otherwise it is quoted with any single quotes
                ' doubled.
                If CStr(fila.Cells(Me.cLongitud.Name).Value) = "" Then
                    longitud = "NULL"
                Else
                    longitud = "'" & Replace(CStr(fila.Cells(Me.cLongitud.Name).Value), "'", "''") & "'"
                End If
                EjecutaSQL("INSERT INTO ConfiguracionCodificacionLotesOrden(Indice,Campo,Longitud) VALUES ( '" & fila.Index & "','" & fila.Cells(Me.cCampo.Name).Value & "'," & longitud & ")", True, Nothing, Nothing)
            End If
        Next

        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub Tabla_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellEndEdit
        If Not EditingControlTexto Is Nothing Then
            RemoveHandler Me.EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
        End If
        ValidarDatosFila(e.RowIndex)
        CargarEjemplo()
    End Sub


    ''' <summary>
    ''' Concatenates one sample piece per row in grid order. For example, Serie Orden, then Número
    ''' Orden with length 4, then Letra Incremental gives "A0001A".
    ''' </summary>
    Private Sub CargarEjemplo()
        Dim ejemplo As String
        For Each fila As DataGridViewRow In Tabla.Rows
            Select Case fila.Cells(Me.cCampo.Name).Value
                Case 0
                    If fila.ErrorText <> "" Then
                        ' A row with an error returns before the label is set, so the previous
                        ' sample stays on screen.
                        Return
                    End If

                    If CStr(fila.Cells(Me.cLongitud.Name).Value) = "2" Then
                        ' Mid on the four-digit year takes its last two digits.
                        ejemplo = ejemplo & Mid(Now.Year, 3, 2)
                    ElseIf CStr(fila.Cells(Me.cLongitud.Name).Value) = "4" Then
                        ejemplo = ejemplo & CStr(Now.Year)
                    End If

                Case 1
                    If fila.ErrorText <> "" Then
                        Return
                    End If

                    ' A fixed sample made of "A", the two-digit year and five zeros.
                    ejemplo = ejemplo & "A" & Mid(Now.Year, 3, 2) & "00000"

                Case 2
                    If fila.ErrorText <> "" Then
                        Return
                    End If

                    ejemplo = ejemplo & "A"

                Case 3
                    If fila.ErrorText <> "" Then
                        Return
                    End If

                    ' PadLeft turns "0" into a mask of n zeros, so a length of 4 gives "0000" and
                    ' formats 1 as "0001".
                    ejemplo = ejemplo & Format(1, "0".PadLeft(CInt(fila.Cells(Me.cLongitud.Name).Value), "0"c))

                Case 4
                    If fila.ErrorText <> "" Then
                        Return
                    End If

                    ejemplo = ejemplo & Format(1, "0".PadLeft(CInt(fila.Cells(Me.cLongitud.Name).Value), "0"c))

                Case 5
                    If fila.ErrorText <> "" Then
                        Return
                    End If

                    ejemplo = ejemplo & "A"

            End Select
        Next
        Me.lbEjemploFormato.Text = ejemplo
    End Sub

    Private Sub Tabla_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles Tabla.DataError
        ' Handling this event keeps the grid from showing its default error dialog, for example
        ' when a stored Campo has no matching combo value.
        e.Cancel = True
    End Sub

    Private Sub Tabla_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Tabla.EditingControlShowing
        If Tabla.SelectedCells.Count > 0 Then
            ' The handler is attached only when the current cell is in the Longitud column.
            If Tabla.Columns.Item(Tabla.CurrentCell.ColumnIndex).Name = Me.cLongitud.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler Me.EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub

    Public Sub editingControlNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Year (0) needs a length of exactly "2" or "4". Número Orden (3) and Número Incremental (4)
    ''' need some length. Nº Orden (1), Serie Orden (2) and Letra Incremental (5) must leave it
    ''' empty. Only the first broken rule is reported.
    ''' </summary>
    Private Sub ValidarDatosFila(ByVal Fila As Integer)
        If Tabla.Rows(Fila).IsNewRow Then
            Return
        End If

        Dim codigo As Object

        ' The previous error is cleared first, so a corrected row loses its mark.
        Tabla.Rows(Fila).ErrorText = ""

        codigo = Tabla.Rows(Fila).Cells(Me.cCampo.Name).Value
        If codigo = 0 Then
            If CStr(Tabla.Rows(Fila).Cells(Me.cLongitud.Name).Value) = "" Then
                Tabla.Rows(Fila).ErrorText = "Debe seleccionar la longitud del campo"
                Return
            End If
            If CStr(Tabla.Rows(Fila).Cells(Me.cLongitud.Name).Value) <> "2" And CStr(Tabla.Rows(Fila).Cells(Me.cLongitud.Name).Value) <> "4" Then
                Tabla.Rows(Fila).ErrorText = "La longitud del campo seleccionada no es correcta"
                Return
            End If

        ElseIf codigo = 1 Then
            If CStr(Tabla.Rows(Fila).Cells(Me.cLongitud.Name).Value) <> "" Then
                Tabla.Rows(Fila).ErrorText = "No es necesario especificar la longitud de este campo"
                Return
            End If

        ElseIf codigo = 2 Then
            If CStr(Tabla.Rows(Fila).Cells(Me.cLongitud.Name).Value) <> "" Then
                Tabla.Rows(Fila).ErrorText = "No es necesario especificar la longitud de este campo"
                Return
            End If

        ElseIf codigo = 3 Then
            If CStr(Tabla.Rows(Fila).Cells(Me.cLongitud.Name).Value) = "" Then
                Tabla.Rows(Fila).ErrorText = "Debe especificar la longitud de este campo"
                Return
            End If

        ElseIf codigo = 4 Then
            If CStr(Tabla.Rows(Fila).Cells(Me.cLongitud.Name).Value) = "" Then
                Tabla.Rows(Fila).ErrorText = "Debe especificar la longitud de este campo"
                Return
            End If

        ElseIf codigo = 5 Then
            If CStr(Tabla.Rows(Fila).Cells(Me.cLongitud.Name).Value) <> "" Then
                Tabla.Rows(Fila).ErrorText = "No es necesario especificar la longitud de este campo"
                Return
            End If
        End If
    End Sub


End Class
