' Collects the rows of a grid in a dialog, each row pairing a saldo level with an article and one
' of its size/colour combinations, and returns them in dtNivelesSaldo when accepted.
' EditingControlShowing gives the reference, article, size and colour text boxes autocomplete
' lists and a TextChanged formatter. CellEndEdit removes that formatter again and looks up the
' article from the edited cell. It then fills the row through
' AsignarDatosFilaConceptosNivelesSaldo. Each row's article number is kept in the row Tag and each
' level code in the level cell's Tag. RowValidating records problems in the row ErrorText, and the
' accept button refuses to close while any row carries one.
Imports Controles

Public Class dlgNivelesSaldoCombinacion

    ''' <summary>
    ''' Holds the text box editing control set up in EditingControlShowing, so CellEndEdit can
    ''' detach the TextChanged handler that was attached to it.
    ''' </summary>
    Private EditingControlTexto As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Output of the dialog: only filled by the accept button, so callers should read it after a
    ''' DialogResult of OK.
    ''' </summary>
    Public dtNivelesSaldo As New dsAplicacion.NivelesSaldoDataTable

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ' Cerrar el formulario
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        ' Cancelling leaves dtNivelesSaldo exactly as it was before the dialog opened.
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim Fila As DataGridViewRow

        ' Commits the cell still being edited, so its CellEndEdit lookup runs before the rows are
        ' checked.
        dgNivelesSaldo.EndEdit()
        ' Processes pending window messages before ValidateChildren, so the loop below reads each
        ' row's ErrorText after the grid's handlers have run.
        Application.DoEvents()
        Me.ValidateChildren()

        ' Any row whose ErrorText was set by ValidarDatosFilaNivelesSaldo blocks closing; the
        ' first such row is selected and the dialog stays open.
        For Each Fila In dgNivelesSaldo.Rows
            If Not Fila.IsNewRow Then
                If Fila.ErrorText <> "" Then
                    MsgBox("Hay errores en alguna de las filas de la definición de niveles de saldo. Revise las filas marcadas con un asterisco rojo.", MsgBoxStyle.Information)
                    Fila.Selected = True
                    Exit Sub
                End If
            End If
        Next

        ' The table is emptied first, so after OK it holds exactly the grid's rows and nothing
        ' from an earlier call.
        dtNivelesSaldo.Rows.Clear()
        For Each Fila In dgNivelesSaldo.Rows
            If (Fila.ErrorText = "") And (Not Fila.IsNewRow) Then
                ' Arguments follow the typed table's add method: article number from the row Tag,
                ' level name, level code from the level cell's Tag, then article, reference, size
                ' and colour.
                dtNivelesSaldo.AddNivelesSaldoRow(Fila.Tag, Fila.Cells(cNivelSaldo.Name).Value, Fila.Cells(cNivelSaldo.Name).Tag, Fila.Cells(cArticuloNivelesSaldo.Index).Value, Fila.Cells(cReferenciaNivelesSaldo.Name).Value, Fila.Cells(cTallaNivelesSaldo.Name).Value, Fila.Cells(cColorNivelesSaldo.Name).Value)
            End If
        Next
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Public Sub textoDgDecimal_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Configurar el texto que se está introduciendo en el Textbox para aceptar sólo formatos numéricos
        ModuloComun.FormatoTextBox(sender, 6)
    End Sub

    Private Sub dlgNivelesSaldoCombinacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Evento generado en la carga del formulario
        Me.ConfiguracionVersionModulos()

        ' Fills the level column's list before the user can edit any row.
        CargarComboNivelesSaldo()
    End Sub

    Private Sub CargarComboNivelesSaldo()
        Dim dtTablaNivelesSaldo As New DataTable

        ' Both ValueMember and DisplayMember are the name, so the level cell's Value is the name;
        ' its code is looked up later in CellEndEdit.
        ConsultaSQL("SELECT Nombre FROM NivelesSaldo ORDER BY Nombre", dtTablaNivelesSaldo, -1)
        cNivelSaldo.ValueMember = "Nombre"
        cNivelSaldo.DisplayMember = "Nombre"
        cNivelSaldo.DataSource = dtTablaNivelesSaldo
    End Sub

    Private Sub ConfiguracionVersionModulos()
    End Sub

    Private Sub dgNivelesSaldo_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgNivelesSaldo.CellEndEdit
        ' The grid reuses its text box editing control, so without this removal each new edit
        ' would stack another TextChanged subscription.
        If Not EditingControlTexto Is Nothing Then
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
        End If

        Dim DatosArticulo As New clsDatosArticulo
        Dim NombreColumna As String

        ' Obtenemos el nombre de la columna
        NombreColumna = dgNivelesSaldo.Columns(e.ColumnIndex).Name

        ' For the level column, the chosen name is turned into its code and stored in the cell
        ' Tag, which btnAceptar_Click later copies out.
        If NombreColumna = cNivelSaldo.Name Then
            ' Editó una celda de la columna del nivel de saldo, obtenemos su código

            If dgNivelesSaldo(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ' Hay un nivel de saldo, grabamos su código en el Tag
                dgNivelesSaldo(cNivelSaldo.Index, e.RowIndex).Tag = clsOrdenProduccion.ObtenerCodigoNivelSaldo(dgNivelesSaldo(cNivelSaldo.Index, e.RowIndex).Value)
            End If

        ElseIf NombreColumna = cReferenciaNivelesSaldo.Name Then
            ' Editó una celda de la referencia interna, filtramos por referencia o código de barras
            If dgNivelesSaldo(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ' Searches by reference with a starts-with match; the row is only rewritten when
                ' an article is found, otherwise the typed text stays as it is.
                DatosArticulo.CargarDatosDesdeColumna(dgNivelesSaldo(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", "", "", "", False, "", "")

                If DatosArticulo.NArticulo > 0 Then
                    AsignarDatosFilaConceptosNivelesSaldo(e.RowIndex, DatosArticulo, cReferenciaNivelesSaldo.Name)
                End If
            Else
                ' An emptied reference clears the article number, so the row then fails validation
                ' with the no-article message.
                dgNivelesSaldo.Rows(e.RowIndex).Tag = ""
            End If

        ElseIf NombreColumna = cArticuloNivelesSaldo.Name Then
            ' Editó una celda del articulo, filtramos por nombre
            If dgNivelesSaldo(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ' Same starts-with search, but on the article name; an unmatched name clears the
                ' row's article number.
                DatosArticulo.CargarDatosDesdeColumna(dgNivelesSaldo(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Nombre, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", "", "", "", False, "", "")

                If DatosArticulo.NArticulo > 0 Then
                    AsignarDatosFilaConceptosNivelesSaldo(e.RowIndex, DatosArticulo, cArticuloNivelesSaldo.Name)
                Else
                    dgNivelesSaldo.Rows(e.RowIndex).Tag = ""
                End If
            End If

        ElseIf NombreColumna = cTallaNivelesSaldo.Name Then
            ' Editada una celda de la talla
            If dgNivelesSaldo(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ' Obtenemos los datos del artículo
                DatosArticulo.CargarDatosDesdeColumna(dgNivelesSaldo.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgNivelesSaldo(e.ColumnIndex, e.RowIndex).Value, dgNivelesSaldo(cColorNivelesSaldo.Name, e.RowIndex).Value, "", "", "", "", "", False, "", "")

                ' The size and colour branches search for the article already in the row Tag, with
                ' an exact match on the new size plus the row's current colour, or the reverse.
                If DatosArticulo.NArticulo > 0 Then
                    AsignarDatosFilaConceptosNivelesSaldo(e.RowIndex, DatosArticulo, cTallaNivelesSaldo.Name)
                End If
            End If

        ElseIf NombreColumna = cColorNivelesSaldo.Name Then
            ' Editada una celda del color
            If dgNivelesSaldo(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ' Obtenemos los datos del artículo
                DatosArticulo.CargarDatosDesdeColumna(dgNivelesSaldo.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgNivelesSaldo(cTallaNivelesSaldo.Name, e.RowIndex).Value, dgNivelesSaldo(e.ColumnIndex, e.RowIndex).Value, "", "", "", "", "", False, "", "")

                If DatosArticulo.NArticulo > 0 Then
                    AsignarDatosFilaConceptosNivelesSaldo(e.RowIndex, DatosArticulo, cColorNivelesSaldo.Name)
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles grid data errors silently; a handled DataError keeps the grid from showing its
    ''' default error dialog, for example for a level value not in the list.
    ''' </summary>
    Private Sub dgNivelesSaldo_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgNivelesSaldo.DataError
        e.Cancel = True
    End Sub

    Private Sub dgNivelesSaldo_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgNivelesSaldo.EditingControlShowing
        ' The row is taken from the first selected cell, the column from the cell being edited.
        ' The level column has no branch here, so its combo box control is never cast to a text
        ' box.
        If dgNivelesSaldo.SelectedCells.Count > 0 Then
            Dim Columna As String

            ' Verificar qué columna es
            Columna = dgNivelesSaldo.Columns(dgNivelesSaldo.CurrentCell.ColumnIndex).Name
            If Columna = cReferenciaNivelesSaldo.Name Then
                ' The cast only succeeds for text box columns, which is why only the four text
                ' columns are handled here.
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                ' Obtener los datos para generar el autocomplete
                Dim dtReferencias As DataTable = clsDatosArticulo.CargarTablaReferenciasArticulos(False)

                ' Autocomplete for references covers all articles, as no article is chosen yet
                ' when the reference is typed.
                ModuloComun.GenerarAutoCompleteSourceTextBox(EditingControlTexto, dtReferencias)
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf Columna = cArticuloNivelesSaldo.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                ' Obtener los datos para generar el autocomplete
                Dim dtArticulos As DataTable = clsDatosArticulo.CargarTablaNombresArticulos(False)

                ModuloComun.GenerarAutoCompleteSourceTextBox(EditingControlTexto, dtArticulos)
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf Columna = cTallaNivelesSaldo.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                ' Obtener los datos para generar el autocomplete
                Dim dtTallas As DataTable = clsDatosArticulo.CargarTablaTallas(dgNivelesSaldo.Rows(dgNivelesSaldo.SelectedCells(0).RowIndex).Tag)

                ModuloComun.GenerarAutoCompleteSourceTextBox(EditingControlTexto, dtTallas)
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf Columna = cColorNivelesSaldo.Name Then
                EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
                ' Obtener los datos para generar el autocomplete
                Dim dtColores As DataTable = clsDatosArticulo.CargarTablaColores(dgNivelesSaldo.Rows(dgNivelesSaldo.SelectedCells(0).RowIndex).Tag)

                ModuloComun.GenerarAutoCompleteSourceTextBox(EditingControlTexto, dtColores)
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            End If
        End If
    End Sub

    ''' <summary>
    ''' Copies a found article into the row: its number goes into the row Tag, and its reference and
    ''' name always overwrite the cells. Size and colour are only written when the search filtered
    ''' by them, and the combination check below settles the rest.
    ''' </summary>
    Private Sub AsignarDatosFilaConceptosNivelesSaldo(ByVal Fila As Integer, ByVal DatosArticulo As clsDatosArticulo, ByVal ColumnaOrigen As String)
        dgNivelesSaldo.Rows(Fila).Tag = DatosArticulo.NArticulo
        dgNivelesSaldo.Rows(Fila).Cells(cReferenciaNivelesSaldo.Name).Value = DatosArticulo.Referencia
        dgNivelesSaldo.Rows(Fila).Cells(cArticuloNivelesSaldo.Name).Value = DatosArticulo.Nombre
        If DatosArticulo.TallaFiltrada Then
            dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).Value = DatosArticulo.Talla
        End If
        If DatosArticulo.ColorFiltrado Then
            dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).Value = DatosArticulo.Color
        End If

        ' Example: the user types a reference while the row still shows size M and colour Red. If
        ' the new article has no M/Red combination, the unfiltered size and colour are replaced by
        ' the article's own values. If it has one, the cells stay and the data is reloaded below.
        If Not clsDatosArticulo.ExisteCombinacion(DatosArticulo.NArticulo, dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).Value, dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).Value) Then
            ' La combinación no existe, comprobar por separado talla y color
            If Not DatosArticulo.TallaFiltrada Then
                dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).Value = DatosArticulo.Talla
            End If

            If Not DatosArticulo.ColorFiltrado Then
                dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).Value = DatosArticulo.Color
            End If

        ElseIf dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).Value <> DatosArticulo.Talla Or dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).Value <> DatosArticulo.Color Then
            ' Combinación existente, pero talla/color almacenado en la tabla diferente al buscado, es porque ha buscado por artículo solamente

            DatosArticulo.CargarDatosDesdeColumna(DatosArticulo.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).Value, dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).Value, "", "", "", "", "", False, "", "")
        End If

        dgNivelesSaldo.Rows(Fila).Cells(cReferenciaNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgNivelesSaldo.Rows(Fila).Cells(cArticuloNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionTallas
        dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionColores
    End Sub

    ''' <summary>
    ''' Works by elimination and stores the outcome in the row ErrorText as well as returning it. A
    ''' full lookup by article, size and colour is tried first. If it fails, a lookup by article
    ''' alone tells a missing article apart from a wrong combination. Only a fully valid row goes on
    ''' to the duplicate-level check.
    ''' </summary>
    Private Function ValidarDatosFilaNivelesSaldo(ByVal Fila As Integer) As Boolean
        Dim DatosArticulo As clsDatosArticulo
        Dim Res As Boolean = True

        ' Clearing first means a corrected row loses its old error; the new-row placeholder is
        ' always reported as valid.
        dgNivelesSaldo.Rows(Fila).ErrorText = ""
        If dgNivelesSaldo.Rows(Fila).IsNewRow = True Then
            Return Res
        End If

        DatosArticulo = New clsDatosArticulo
        DatosArticulo.CargarDatosDesdeColumna(dgNivelesSaldo.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgNivelesSaldo(cTallaNivelesSaldo.Name, Fila).Value, dgNivelesSaldo(cColorNivelesSaldo.Name, Fila).Value, "", "", "", "", "", False, "", "")

        If DatosArticulo.NArticulo <= 0 Then
            ' Retried without size and colour to learn whether the article itself exists.
            DatosArticulo.CargarDatosDesdeColumna(dgNivelesSaldo.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")

            If DatosArticulo.NArticulo > 0 Then
                ' The article exists and ExisteCombinacion accepts the size/colour pair, yet the
                ' full lookup failed, hence the separate measure message.
                If clsDatosArticulo.ExisteCombinacion(dgNivelesSaldo.Rows(Fila).Tag, dgNivelesSaldo(cTallaNivelesSaldo.Name, Fila).Value, dgNivelesSaldo(cColorNivelesSaldo.Name, Fila).Value) = True Then
                    dgNivelesSaldo.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                    Res = False
                Else
                    dgNivelesSaldo.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                    Res = False
                End If
            Else
                dgNivelesSaldo.Rows(Fila).ErrorText = "No se ha especificado un articulo o no existe."
                Res = False
            End If
        Else
            If clsDatosArticulo.ExisteCombinacion(dgNivelesSaldo.Rows(Fila).Tag, dgNivelesSaldo(cTallaNivelesSaldo.Name, Fila).Value, dgNivelesSaldo(cColorNivelesSaldo.Name, Fila).Value) = False Then
                dgNivelesSaldo.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                Res = False
            Else
                Dim Duplicado As Boolean = False
                Dim Fila2 As DataGridViewRow

                ' Comprobar que no está duplicado el nivel de saldo
                For Each Fila2 In dgNivelesSaldo.Rows
                    ' Compares this row's level with every other row, except the new-row
                    ' placeholder, and stops at the first match.
                    If Fila <> Fila2.Index And Not Fila2.IsNewRow And CStr(ExtraeCampo(dgNivelesSaldo.Rows(Fila).Cells(cNivelSaldo.Name).Value, "", "dd/MM/yy")) = CStr(ExtraeCampo(Fila2.Cells(cNivelSaldo.Name).Value, "", "dd/MM/yy")) Then
                        Duplicado = True
                        Exit For
                    End If
                Next

                If Duplicado = True Then
                    dgNivelesSaldo.Rows(Fila).ErrorText = "Ya se ha introducido este nivel de saldo."
                    Res = False
                    ' Returns at once, so the duplicate message is never replaced by the
                    ' empty-level message below.
                    Return Res
                Else
                    ' Actualizar Tooltip de referencia, nombre, etc                       
                    dgNivelesSaldo.Rows(Fila).Cells(cReferenciaNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionArticulo
                    dgNivelesSaldo.Rows(Fila).Cells(cArticuloNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionArticulo
                    dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionTallas
                    dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionColores
                End If
            End If
        End If

        ' Checked last on every other path, so an empty level replaces any earlier message in
        ' ErrorText; the row still returns False.
        If CStr(dgNivelesSaldo.Item(cNivelSaldo.Index, Fila).Value) = "" Then
            dgNivelesSaldo.Rows(Fila).ErrorText = "Debe especificar el nivel de saldo."
            Res = False
        End If
        Return Res
    End Function

    Private Sub dgNivelesSaldo_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgNivelesSaldo.RowValidating
        ' The result is not used and e.Cancel is never set, so the user can leave an invalid row;
        ' the error only blocks the accept button.
        ValidarDatosFilaNivelesSaldo(e.RowIndex)
    End Sub

    Public Sub editingControlCar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Configurar el texto que se está introduciendo en el cuadro de texto
        ModuloComun.FormatoTextBox(sender, 55)
    End Sub


End Class
