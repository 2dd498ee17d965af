' Handles part of the article form: it pastes a copied technical sheet onto other size/colour
' combinations, drives the escandallo option panels and buttons, and maintains the grid of saldo
' levels per article, size and colour. An article reaches a saldo row either from the search
' dialog or from text typed into a row's cells. AsignarDatosFilaConceptosNivelesSaldo then fills
' the row and keeps the article number in the row's Tag, and ValidarDatosFilaNivelesSaldo later
' reloads from that Tag to set the row's error text. The EditingControlTexto field is shared
' state: it is set when a cell edit starts, gets an autocomplete source and a TextChanged handler,
' and has the handlers detached when the edit ends.
Imports GestionComercial.ModuloComun
Imports System.Windows.Forms
Imports System.Drawing
Imports itextsharp
Imports itextsharp.text.pdf
Imports itextsharp.text
Imports CrystalDecisions
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    Private Sub mnuPegarFT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPegarFT.Click

        ' Nothing is pasted unless cells are selected, a copied article number above zero is held,
        ' the current article has a numeric Tag, and the copy was taken from this same article, so
        ' a sheet is only copied between combinations of one article.
        If dgCombinacionesFT.SelectedCells.Count > 0 Then

            If CInt(TextoNumerico(CombinacionFTNArticuloCopia, "0", -1, False)) > 0 And IsNumeric(txtCodigo.Tag) = True And CombinacionFTNArticuloCopia = txtCodigo.Text Then
                If MsgBox("Se va a copiar la ficha técnica del articulo  " & txtCodigo.Text & ", color " & CombinacionFTColorCopia & ", talla " & CombinacionFTTallaCopia & " a las combinaciones seleccionadas,¿Desea Continuar?", vbYesNo) = MsgBoxResult.Yes Then
                    Dim Celda As DataGridViewCell
                    Dim ds As New DataSet

                    ' Loads every characteristic row of the source combination. ISNULL(...,'')
                    ' lets an empty size or colour match rows stored with NULL.
                    ConsultaSQL("Select CaracteristicasArticulosCompraVenta.* from CaracteristicasArticulosCompraVenta Where NArticulo='" & Replace(CombinacionFTNArticuloCopia, "'", "''") & "' and ISNULL(Color,'')='" & Replace(CombinacionFTColorCopia, "'", "''") & "' and ISNULL(Talla,'')='" & Replace(CombinacionFTTallaCopia, "'", "''") & "'", ds)

                    ' In dgCombinacionesFT, column 0 of each row holds the size and every other
                    ' column's Name is a colour. A selected cell at row "M", column "Rojo"
                    ' therefore targets Talla='M', Color='Rojo'.
                    For Each Celda In dgCombinacionesFT.SelectedCells

                        ' Column 0 is skipped because it is the size label and not a combination.
                        ' Cells whose value is "X" are left untouched.
                        If Celda.ColumnIndex >= 1 And Celda.Value <> "X" Then
                            ' Existing characteristics of the target combination are deleted
                            ' before the source rows are inserted, so the target ends with exactly
                            ' the source's set. If the source has no rows, the target is simply
                            ' cleared.
                            EjecutaSQL("Delete CaracteristicasArticulosCompraVenta Where NArticulo='" & Replace(txtCodigo.Text, "'", "''") & "' and ISNULL(Talla,'')='" & Replace(dgCombinacionesFT.Rows(Celda.RowIndex).Cells(0).Value & "", "'", "''") & "' and ISNULL(Color,'')='" & Replace(dgCombinacionesFT.Columns(Celda.ColumnIndex).Name, "'", "''") & "'", True, Nothing, Nothing)

                            For Each filaDatos As DataRow In ds.Tables(0).Rows
                                ' Each source row is inserted again under the target size and
                                ' colour, and an empty size or colour is written as NULL. Commas
                                ' in Valor become periods, so a stored "1,5" is written as "1.5".
                                EjecutaSQL("Insert into CaracteristicasArticulosCompraVenta (NArticulo,Indice,Talla,Color,Valor,NCaracteristica,NumImpresion,NomGrupo,PedirAlImprimir) values ('" & Replace(txtCodigo.Text, "'", "''") & "','" & Replace(ExtraeCampo(filaDatos("Indice"), "", "dd/MM/yy"), "'", "''") & "'," & IIf(dgCombinacionesFT.Rows(Celda.RowIndex).Cells(0).Value = "", "null", "'" & Replace(dgCombinacionesFT.Rows(Celda.RowIndex).Cells(0).Value & "", "'", "''") & "'") & "," & IIf(dgCombinacionesFT.Columns(Celda.ColumnIndex).Name = "", "null", "'" & Replace(dgCombinacionesFT.Columns(Celda.ColumnIndex).Name, "'", "''") & "'") & ",'" & Replace(Replace(ExtraeCampo(filaDatos("Valor"), "", "dd/MM/yy"), ",", "."), "'", "''") & "','" & Replace(ExtraeCampo(filaDatos("NCaracteristica"), "", "dd/MM/yy"), "'", "''") & "','" & Replace(ExtraeCampo(filaDatos("NumImpresion"), "", "dd/MM/yy"), "'", "''") & "','" & Replace(ExtraeCampo(filaDatos("NomGrupo"), "", "dd/MM/yy"), "'", "''") & "','" & Replace(ExtraeCampo(filaDatos("PedirAlImprimir"), "", "dd/MM/yy"), "'", "''") & "')", True, Nothing, Nothing)
                            Next

                        End If

                    Next

                    ' Rebuilds the combinations grid so the pasted sheets appear in it.
                    GeneraTablaCombinacionesFT()
                End If

            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the multiple-escandallo panel and its quantity box only while the check box is ticked.
    ''' </summary>
    Private Sub ckEscandalloVarios_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckEscandalloVarios.CheckedChanged
        pEscandalloVarios.Visible = ckEscandalloVarios.Checked
        txtCantidadVariosEscandallo.Visible = ckEscandalloVarios.Checked
    End Sub

    Private Sub btnCalcularVarios_Click(sender As System.Object, e As System.EventArgs) Handles btnCalcularVarios.Click
        RecalcularEscandalloVarios()
    End Sub

    ''' <summary>
    ''' The inverse multiple recalculation runs before the single escandallo is recalculated, so the
    ''' single calculation works from the values it leaves.
    ''' </summary>
    Private Sub btnCalcularUnico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCalcularUnico.Click
        RecalcularEscandalloVariosInversa()
        RecalcularEscandallo()
    End Sub

    Private Sub txtCantidadVariosEscandallo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantidadVariosEscandallo.TextChanged
        TextoNumerico(sender.text, 1, -1, False)
    End Sub

    ''' <summary>
    ''' The template-editing panel is visible only while the check box is ticked.
    ''' </summary>
    Private Sub ckModificarPlantilla_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles ckModificarPlantilla.CheckedChanged
        pModificarPlantilla.Visible = ckModificarPlantilla.Checked
    End Sub


    Private Sub btnBuscarArticuloSaldo_Click(sender As System.Object, e As System.EventArgs)
        ' Commits any cell still being edited first, so that cell's CellEndEdit runs before a new
        ' row is added and selection changes.
        dgNivelesSaldo.EndEdit()


        Dim dlgBusqueda As New dlgBuscadorArticulos

        dlgBusqueda.Owner = Me
        dlgBusqueda.ShowDialog()


        ' An empty Codigo means the dialog was closed without choosing an article.
        If dlgBusqueda.Codigo <> "" Then
            Dim DatosArticulo As New clsDatosArticulo
            DatosArticulo.CargarDatosDesdeColumna(dlgBusqueda.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")

            ' NArticulo above zero means the exact lookup found the article. Its production
            ' default measure and quantity are copied into the current measure fields before the
            ' row is filled.
            If DatosArticulo.NArticulo > 0 Then
                DatosArticulo.NMedida = DatosArticulo.NMedidaProduccionDefecto
                DatosArticulo.CantidadMedida = DatosArticulo.CantidadMedidaProduccionDefecto
                Dim fila As Integer = NuevaFilaNivelesSaldo()
                AsignarDatosFilaConceptosNivelesSaldo(fila, DatosArticulo, "")
                ValidarDatosFilaNivelesSaldo(fila)
            End If
        End If
        ' The dialog is disposed on every path, including when nothing was chosen.
        dlgBusqueda.Dispose()
    End Sub

    ''' <summary>
    ''' Returns the index of an empty row for a new saldo level. It normally appends at the end, or
    ''' puts the row just above the selected row when exactly one row is selected.
    ''' </summary>
    Private Function NuevaFilaNivelesSaldo() As Integer
        ' Añadimos una fila
        Dim fila As Integer
        ' Appends the blank row first, so InsertCopy has a source row to clone.
        fila = dgNivelesSaldo.Rows.Add
        If dgNivelesSaldo.SelectedRows.Count = 1 Then
            ' Example with rows 0 to 4 and row 2 selected: Add returns 5, InsertCopy places a copy
            ' of that blank row at 2, the selected row moves to 3, and the appended row moves to
            ' 6.
            dgNivelesSaldo.Rows.InsertCopy(fila, dgNivelesSaldo.SelectedRows(0).Index)
            ' Removes the appended blank row, which now sits one index further down after the
            ' insertion.
            dgNivelesSaldo.Rows.RemoveAt(fila + 1)
            ' The selected row keeps its selection after moving down one place, so its index minus
            ' one is the inserted row (3 - 1 = 2 in the example).
            fila = dgNivelesSaldo.SelectedRows(0).Index - 1
        End If
        Return fila
    End Function

    ''' <summary>
    ''' Fills a saldo row from a loaded article and stores its article number in the row Tag.
    ''' Validation and the size/colour lookups read that Tag later, so it must be set before those
    ''' run.
    ''' </summary>
    Private Sub AsignarDatosFilaConceptosNivelesSaldo(ByVal Fila As Integer, ByVal DatosArticulo As clsDatosArticulo, ByVal ColumnaOrigen As String)
        ' Guardamos el codigo del articulo
        dgNivelesSaldo.Rows(Fila).Tag = DatosArticulo.NArticulo
        ' Rellenamos los datos de la referencia, articulo talla y color
        dgNivelesSaldo.Rows(Fila).Cells(cReferenciaNivelesSaldo.Name).Value = DatosArticulo.Referencia
        ' Reference and name are always overwritten. Size and colour are written only when the
        ' article data was loaded filtered by them, so values the user already typed are otherwise
        ' kept.
        dgNivelesSaldo.Rows(Fila).Cells(cArticuloNivelesSaldo.Name).Value = DatosArticulo.Nombre
        If DatosArticulo.TallaFiltrada = True Then
            dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).Value = DatosArticulo.Talla
        End If
        If DatosArticulo.ColorFiltrado = True Then
            dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).Value = DatosArticulo.Color
        End If
        ' Si no se ha especificado todavia el color y talla, pone los que tenga el articulo
        If clsDatosArticulo.ExisteCombinacion(DatosArticulo.NArticulo, dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).Value, dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).Value) = False Then
            ' Si no hay Talla
            If DatosArticulo.TallaFiltrada = False Then
                dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).Value = DatosArticulo.Talla
            End If
            ' Si no hay Color
            If DatosArticulo.ColorFiltrado = False Then
                dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).Value = DatosArticulo.Color
            End If
        Else
            ' Si existe la combinación pero los datos mostrados son de otra combinación, lo corregimos
            If dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).Value <> DatosArticulo.Talla Or dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).Value <> DatosArticulo.Color Then
                DatosArticulo.CargarDatosDesdeColumna(DatosArticulo.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).Value, dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).Value, "", "", "", "", "", False, "", "")
            End If
        End If
        ' Añadimos informacion cuando se pasa el raton por encima de las celdas con los datos de las combinaciones existentes
        dgNivelesSaldo.Rows(Fila).Cells(cReferenciaNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgNivelesSaldo.Rows(Fila).Cells(cArticuloNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionTallas
        dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionColores
    End Sub

    ''' <summary>
    ''' Returns True when the row is valid; otherwise it returns False and leaves a message in the
    ''' row's ErrorText. Later checks overwrite earlier messages, so only the last failing check is
    ''' shown.
    ''' </summary>
    Private Function ValidarDatosFilaNivelesSaldo(ByVal Fila As Integer) As Boolean
        ValidarDatosFilaNivelesSaldo = True

        ' Borramos el texto de error
        dgNivelesSaldo.Rows(Fila).ErrorText = ""

        ' Si la fila esta vacia (o es la ultima) no hay nada que validar
        If dgNivelesSaldo.Rows(Fila).IsNewRow = True Then Exit Function

        ' Reloads by the article number kept in the row Tag, filtered by the row's size and
        ' colour. Nothing read earlier from the row is trusted.
        Dim DatosArticulo As New clsDatosArticulo
        ' Cargamos los datos del codigo del DatosArticulo para comprobar que existe
        DatosArticulo.CargarDatosDesdeColumna(dgNivelesSaldo.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgNivelesSaldo(cTallaNivelesSaldo.Name, Fila).Value, dgNivelesSaldo(cColorNivelesSaldo.Name, Fila).Value, "", "", "", "", "", False, "", "")
        ' Si no se ha encontrado el codigo del DatosArticulo
        If DatosArticulo.NArticulo <= 0 Then
            ' Miramos si es por la talla/color o porque no existe
            DatosArticulo.CargarDatosDesdeColumna(dgNivelesSaldo.Rows(Fila).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")
            ' A second lookup without size and colour tells the cases apart. If the article exists
            ' and the combination exists too, the filtered load failed for the measure. If the
            ' combination does not exist, the size/colour pair is reported. If the article itself
            ' is missing, that is reported.
            If DatosArticulo.NArticulo > 0 Then
                If clsDatosArticulo.ExisteCombinacion(dgNivelesSaldo.Rows(Fila).Tag, dgNivelesSaldo(cTallaNivelesSaldo.Name, Fila).Value, dgNivelesSaldo(cColorNivelesSaldo.Name, Fila).Value) = True Then
                    dgNivelesSaldo.Rows(Fila).ErrorText = "La medida de la combinación no es correcta."
                    ValidarDatosFilaNivelesSaldo = False
                Else
                    dgNivelesSaldo.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                    ValidarDatosFilaNivelesSaldo = False
                End If
            Else
                dgNivelesSaldo.Rows(Fila).ErrorText = "No se ha especificado un articulo o no existe."
                ValidarDatosFilaNivelesSaldo = False
            End If
        Else
            If clsDatosArticulo.ExisteCombinacion(dgNivelesSaldo.Rows(Fila).Tag, dgNivelesSaldo(cTallaNivelesSaldo.Name, Fila).Value, dgNivelesSaldo(cColorNivelesSaldo.Name, Fila).Value) = False Then
                dgNivelesSaldo.Rows(Fila).ErrorText = "La combinación de talla y color especificada no existe para este artículo."
                ValidarDatosFilaNivelesSaldo = False
            Else
                ' Buscamos si el nivel de saldo esta repetido
                ' Suponemos que no esta repetida
                Dim EstaRepetida As Boolean = False
                ' Bucle que recorre todas las filas, miramos si el nivel de saldo de la fila indicada se repite
                For Each filaRecorrida As DataGridViewRow In dgNivelesSaldo.Rows
                    ' Levels are compared as the text ExtraeCampo returns for each cell, skipping
                    ' the row itself. Two rows both holding "A" mark the checked row as repeated.
                    If Fila <> filaRecorrida.Index And CStr(ExtraeCampo(dgNivelesSaldo.Rows(Fila).Cells(cNivelSaldo.Name).Value, "", "dd/MM/yy")) = CStr(ExtraeCampo(filaRecorrida.Cells(cNivelSaldo.Name).Value, "", "dd/MM/yy")) Then
                        ' Si se repite cambiamos la variable y salimos del bucle
                        EstaRepetida = True
                        Exit For
                    End If
                Next
                If EstaRepetida = True Then
                    dgNivelesSaldo.Rows(Fila).ErrorText = "Ya se ha introducido este nivel de saldo."
                    ValidarDatosFilaNivelesSaldo = False
                    ' A repeated level returns at once, which also skips the tooltip refresh and
                    ' the empty-level check below.
                    Exit Function
                End If

                ' Actualizamos los ToolTips de los datos del articulo
                dgNivelesSaldo.Rows(Fila).Cells(cReferenciaNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionArticulo
                dgNivelesSaldo.Rows(Fila).Cells(cArticuloNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionArticulo
                dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionTallas
                dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionColores
            End If
        End If

        ' This check runs last on every path that reaches it, so an empty level replaces any
        ' earlier message.
        If CStr(dgNivelesSaldo(cNivelSaldo.Index, Fila).Value) = "" Then
            dgNivelesSaldo.Rows(Fila).ErrorText = "Debe especificar el nivel de saldo."
            ValidarDatosFilaNivelesSaldo = False
        End If

    End Function

    ''' <summary>
    ''' Ends an edit on a saldo cell. Handlers attached in EditingControlShowing are removed first,
    ''' because the grid can reuse the same editing control and handlers would otherwise be added
    ''' again on every edit.
    ''' </summary>
    Private Sub dgNivelesSaldo_CellEndEdit(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgNivelesSaldo.CellEndEdit
        If EditingControlTexto IsNot Nothing Then
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
        End If
        Dim DatosArticulo As New clsDatosArticulo
        Dim NombreColumna As String
        NombreColumna = dgNivelesSaldo.Columns(e.ColumnIndex).Name
        If NombreColumna = cNivelSaldo.Name Then
            If dgNivelesSaldo(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ' The cell's Tag receives the level code from
                ' clsOrdenProduccion.ObtenerCodigoNivelSaldo for the typed text. An empty level
                ' keeps its previous Tag.
                dgNivelesSaldo(cNivelSaldo.Index, e.RowIndex).Tag = clsOrdenProduccion.ObtenerCodigoNivelSaldo(dgNivelesSaldo(cNivelSaldo.Index, e.RowIndex).Value)
            End If
        ElseIf NombreColumna = cReferenciaNivelesSaldo.Name Then
            If dgNivelesSaldo(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ' A reference is matched by prefix, and the row is refilled only when a matching
                ' article is found. Clearing the reference clears the row's article Tag.
                DatosArticulo.CargarDatosDesdeColumna(dgNivelesSaldo(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", "", "", "", False, "", "")
                If DatosArticulo.NArticulo > 0 Then
                    AsignarDatosFilaConceptosNivelesSaldo(e.RowIndex, DatosArticulo, cReferenciaNivelesSaldo.Name)
                End If
            Else
                dgNivelesSaldo.Rows(e.RowIndex).Tag = ""
            End If
        ElseIf NombreColumna = cArticuloNivelesSaldo.Name Then
            If dgNivelesSaldo(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ' A name is matched by prefix as well. Here a failed match clears the row's
                ' article Tag, while an empty name leaves it unchanged.
                DatosArticulo.CargarDatosDesdeColumna(dgNivelesSaldo(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Nombre, clsDatosArticulo.TiposBusquedas.EmpiezaPor, "", "", "", "", "", "", "", False, "", "")
                If DatosArticulo.NArticulo > 0 Then
                    AsignarDatosFilaConceptosNivelesSaldo(e.RowIndex, DatosArticulo, cArticuloNivelesSaldo.Name)
                Else
                    dgNivelesSaldo.Rows(e.RowIndex).Tag = ""
                End If
            End If
        ElseIf NombreColumna = cTallaNivelesSaldo.Name Then
            If dgNivelesSaldo(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ' A new size is looked up exactly for the article in the row Tag combined with the
                ' row's current colour. The row is refilled only when that combination loads.
                DatosArticulo.CargarDatosDesdeColumna(dgNivelesSaldo.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgNivelesSaldo(e.ColumnIndex, e.RowIndex).Value, dgNivelesSaldo(cColorNivelesSaldo.Name, e.RowIndex).Value, "", "", "", "", "", False, "", "")
                If DatosArticulo.NArticulo > 0 Then
                    AsignarDatosFilaConceptosNivelesSaldo(e.RowIndex, DatosArticulo, cTallaNivelesSaldo.Name)
                End If
            End If
        ElseIf NombreColumna = cColorNivelesSaldo.Name Then
            If dgNivelesSaldo(e.ColumnIndex, e.RowIndex).Value <> "" Then
                ' A new colour is looked up with the row's current size, mirroring the size
                ' branch.
                DatosArticulo.CargarDatosDesdeColumna(dgNivelesSaldo.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgNivelesSaldo(cTallaNivelesSaldo.Name, e.RowIndex).Value, dgNivelesSaldo(e.ColumnIndex, e.RowIndex).Value, "", "", "", "", "", False, "", "")
                If DatosArticulo.NArticulo > 0 Then
                    AsignarDatosFilaConceptosNivelesSaldo(e.RowIndex, DatosArticulo, cColorNivelesSaldo.Name)
                End If
            End If
        End If

    End Sub

    Private Sub dgNivelesSaldo_DataError(sender As System.Object, e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgNivelesSaldo.DataError
        ' Handling the event keeps the grid from showing its default error dialog when a cell
        ' value cannot be converted. Cancel stops the failing operation from completing.
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Prepares the text box used to edit reference, name, size and colour cells. Each gets an
    ''' autocomplete list and the character TextChanged handler. The implicit conversion of
    ''' e.Control requires these columns to be text box columns.
    ''' </summary>
    Private Sub dgNivelesSaldo_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgNivelesSaldo.EditingControlShowing
        If dgNivelesSaldo.SelectedCells.Count > 0 Then
            Dim NombreColumna As String
            NombreColumna = dgNivelesSaldo.Columns(dgNivelesSaldo.CurrentCell.ColumnIndex).Name
            If NombreColumna = cReferenciaNivelesSaldo.Name Then
                EditingControlTexto = e.Control
                ' Reference and name suggestions cover all articles, while size and colour
                ' suggestions are loaded for the article in the selected row's Tag. The article
                ' should be set before those cells are edited.
                Dim DatosOrigen As DataTable = clsDatosArticulo.CargarTablaReferenciasArticulos(False)
                GenerarAutoCompleteSourceTextBox(EditingControlTexto, DatosOrigen)
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = cArticuloNivelesSaldo.Name Then
                EditingControlTexto = e.Control
                Dim DatosOrigen As DataTable = clsDatosArticulo.CargarTablaNombresArticulos(False)
                GenerarAutoCompleteSourceTextBox(EditingControlTexto, DatosOrigen)
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = cTallaNivelesSaldo.Name Then
                EditingControlTexto = e.Control
                Dim DatosOrigen As DataTable = clsDatosArticulo.CargarTablaTallas(dgNivelesSaldo.Rows(dgNivelesSaldo.SelectedCells(0).RowIndex).Tag)
                GenerarAutoCompleteSourceTextBox(EditingControlTexto, DatosOrigen)
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            ElseIf NombreColumna = cColorNivelesSaldo.Name Then
                EditingControlTexto = e.Control
                Dim DatosOrigen As DataTable = clsDatosArticulo.CargarTablaColores(dgNivelesSaldo.Rows(dgNivelesSaldo.SelectedCells(0).RowIndex).Tag)
                GenerarAutoCompleteSourceTextBox(EditingControlTexto, DatosOrigen)
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
            End If
        End If
    End Sub

    Private Sub dgNivelesSaldo_EnabledChanged(sender As System.Object, e As System.EventArgs) Handles dgNivelesSaldo.EnabledChanged

    End Sub

    Private Sub dgNivelesSaldo_RowValidating(sender As System.Object, e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgNivelesSaldo.RowValidating
        ' The result is not used to set e.Cancel, so an invalid row is only marked with its error
        ' text and focus can still leave it.
        ValidarDatosFilaNivelesSaldo(e.RowIndex)
    End Sub

    ''' <summary>
    ''' Adds a blank saldo row with the same placement rule as NuevaFilaNivelesSaldo: it goes above
    ''' the single selected row when there is one, otherwise at the end.
    ''' </summary>
    Private Sub btnAñadirNivelSaldo_Click(sender As System.Object, e As System.EventArgs)
        Dim r As Integer
        r = dgNivelesSaldo.Rows.Add
        If dgNivelesSaldo.SelectedRows.Count = 1 Then
            dgNivelesSaldo.Rows.InsertCopy(r, dgNivelesSaldo.SelectedRows(0).Index)
            dgNivelesSaldo.Rows.RemoveAt(r + 1)
        End If
    End Sub

    Private Sub btnEliminarNivelSaldo_Click(sender As System.Object, e As System.EventArgs)
        If dgNivelesSaldo.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", vbInformation)
        Else
            ' Always works on the first selected row until none remain. The grid's new-row
            ' placeholder cannot be removed, so it is deselected instead, or the loop would never
            ' end.
            Do While dgNivelesSaldo.SelectedRows.Count > 0
                If dgNivelesSaldo.SelectedRows(0).IsNewRow = False Then
                    dgNivelesSaldo.Rows.Remove(dgNivelesSaldo.SelectedRows(0))
                Else
                    dgNivelesSaldo.SelectedRows(0).Selected = False
                End If
            Loop
        End If
    End Sub

    ''' <summary>
    ''' In the units grid, only the copies column gets a TextChanged handler, the integer one, on
    ''' the shared editing control field.
    ''' </summary>
    Private Sub dgUnidades_EditingControlShowing(sender As System.Object, e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgUnidades.EditingControlShowing
        If dgUnidades.SelectedCells.Count > 0 Then
            Dim NombreColumna As String = dgUnidades.Columns(dgUnidades.CurrentCell.ColumnIndex).Name
            If NombreColumna = cNCopiasUnidad.Name Then
                EditingControlTexto = e.Control
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNumInteger_TextChanged
            End If
        End If
    End Sub

    ''' <summary>
    ''' Holds the text box currently editing a grid cell, shared by both grids. It is kept so the
    ''' handlers added when an edit starts can be removed when it ends.
    ''' </summary>
    Private EditingControlTexto As System.Windows.Forms.DataGridViewTextBoxEditingControl
End Class
