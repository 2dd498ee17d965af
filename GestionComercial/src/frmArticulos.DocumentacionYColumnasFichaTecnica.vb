' Manages two parts of the article form: a list of attached documents and a technical-sheet grid
' of characteristics. Documents come into TablaDocumentacion in two ways, and both give each item
' the same shape. CargarDocumentacion loads them from the documentacion table. A file picked in
' AbrirDocumento stays open in strDocumento until btnAñadirDocumento_Click_1 reads its bytes into
' a new item. CargarColumnasFT rebuilds dgListaColumnas for the template selected in cbPlantillas:
' a header row starts each group, and each characteristic row gets a value cell whose kind depends
' on TipoDato. Later edits are handled by EditingControlShowing and CellEndEdit, and drag handlers
' let rows be reordered from the grid's left edge.
Imports System.IO

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>Document chosen in AbrirDocumento, kept open until it is added to the list.</summary>
    Private strDocumento As FileStream
    ''' <summary>
    ''' File name with extension, and the extension alone, of the chosen document; both are set
    ''' together in AbrirDocumento_FileOk and copied into the new list item by
    ''' btnAñadirDocumento_Click_1.
    ''' </summary>
    Private NombreDocumento As String
    Private ExtensionDocumento As String
    ''' <summary>Editing box of the technical-sheet grid while a typed value is edited.</summary>
    Private textoDgFichaTecnica As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Each database row becomes one ListView item: the item text is NDocumento, subitem 1 is the
    ''' file name with the extension in its Tag, subitem 2 is the description, and the item Tag
    ''' holds the document bytes; btnAñadirDocumento_Click_1 builds items in exactly this layout, so
    ''' code reading the list can treat loaded and newly added documents alike.
    ''' </summary>
    Private Sub CargarDocumentacion(ByVal codArticulo As String)
        Dim mifila As DataRow
        Dim ds As New DataSet
        Dim i As Integer = 0

        TablaDocumentacion.Items.Clear()

        ' Single quotes in the article code are doubled so the value stays inside the SQL string
        ' literal.
        ConsultaSQL("Select Extension, NDocumento, Descripcion, Documento, NombreDocumento from documentacion where NArticulo='" & Replace(codArticulo, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            For Each mifila In ds.Tables(0).Rows
                TablaDocumentacion.Items.Add(ExtraeCampo(mifila.Item("NDocumento"), 0, "dd/MM/yy"))
                TablaDocumentacion.Items(TablaDocumentacion.Items.Count - 1).SubItems.Add(ExtraeCampo(mifila.Item("NombreDocumento"), "", "dd/MM/yy"))
                TablaDocumentacion.Items(TablaDocumentacion.Items.Count - 1).SubItems.Add(ExtraeCampo(mifila.Item("Descripcion"), "", "dd/MM/yy"))
                ' The extension is kept on the name subitem's Tag rather than in a visible column.
                TablaDocumentacion.Items(TablaDocumentacion.Items.Count - 1).SubItems.Item(1).Tag = _
                   ExtraeCampo(mifila.Item("Extension"), "", "dd/MM/yy")

                Dim VecDocumento() As Byte = ExtraeCampo(mifila.Item("Documento"), "", "dd/MM/yy")
                Dim Size As Integer = VecDocumento.Length()

                ' The whole file content is held in memory on the item's Tag for later viewing or
                ' saving.
                TablaDocumentacion.Items(TablaDocumentacion.Items.Count - 1).Tag = VecDocumento
            Next
        End If
    End Sub

    ''' <summary>
    ''' Double-click goes through btnVerDocumento so viewing a document has a single code path.
    ''' </summary>
    Private Sub TablaDocumentacion_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TablaDocumentacion.DoubleClick
        btnVerDocumento.PerformClick()
    End Sub

    ''' <summary>
    ''' Any stream from an earlier choice is closed first, so at most one chosen file is open at a
    ''' time; the new stream is left open because btnAñadirDocumento_Click_1 reads from it later.
    ''' </summary>
    Private Sub AbrirDocumento_FileOk(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles AbrirDocumento.FileOk
        Dim Documento As FileStream
        If strDocumento IsNot Nothing Then strDocumento.Close()
        Documento = AbrirDocumento.OpenFile()
        strDocumento = Documento
        NombreDocumento = Path.GetFileName(AbrirDocumento.FileName)
        ExtensionDocumento = Path.GetExtension(AbrirDocumento.FileName)
        ' The full path is shown so btnAñadirDocumento_Click_1 can check that something was chosen
        ' and that the file still exists.
        txtPathDocumento.Text = AbrirDocumento.FileName
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from scratch; the grid is cleared before the template check, so with no
    ''' valid template it is left empty.
    ''' </summary>
    Private Sub CargarColumnasFT()
        Dim codigoSeleccionado As Integer

        Dim dr As DataRow
        Dim ds As New DataSet
        Dim dsCombo As DataSet
        Dim dr2 As DataRow

        Dim CBActual As String
        Dim nombreGActual As String
        Dim valorComboActual As String
        Dim filtroGrupo As String

        dgListaColumnas.Rows.Clear()
        Dim tiponombre As String
        Dim nombreActual As String


        Dim ds2 As New DataSet
        ' Only an Integer SelectedValue other than 0 continues; anything else leaves the cleared
        ' grid as it is.
        If TypeOf cbPlantillas.SelectedValue Is Integer Then
            If cbPlantillas.SelectedValue = 0 Then Exit Sub
            ' Groups with a NULL NGrupo are compared as 0.
            filtroGrupo = " and (ISNULL(CaracteristicasGrupos.NGrupo, 0) = '" & cbPlantillas.SelectedValue & "') "
        Else
            Exit Sub
        End If

        ' Every characteristic of TipoProducto is joined to its groups and to this article's
        ' stored values (T1 also keeps rows with no NArticulo). Article-level PedirAlImprimir and
        ' NumImpresion win over the group defaults through isnull. Rows are ordered by group, then
        ' by the article's index, falling back to the group's index.
        ConsultaSQL("SELECT isnull(T1.PedirAlImprimir,CaracteristicasGrupos.PedirAlImprimir) as PedirAlImprimir,T1.Indice,CaracteristicasGrupos.Grupo, isnull(t1.NumImpresion,CaracteristicasGrupos.NumImpresion) as NumImpresion," & _
                     "CaracteristicasEspeciales.Codigo AS NCaracteristica, T1.Valor, CaracteristicasEspeciales.Nombre, CaracteristicasEspeciales.TipoDato, " & _
                     " T1.NArticulo FROM CaracteristicasGrupos RIGHT OUTER JOIN " & _
                     " CaracteristicasEspeciales ON CaracteristicasGrupos.NCaracteristica = CaracteristicasEspeciales.Codigo LEFT OUTER JOIN " & _
                     " (SELECT DISTINCT NArticulo, Indice, NCaracteristica,NumImpresion, Valor,NomGrupo,PedirAlImprimir " &
                     " FROM CaracteristicasArticulosCompraVenta " & _
                     " WHERE (ISNULL(NArticulo, '" & Replace(txtCodigo.Text, "'", "''") & "') = '" & Replace(txtCodigo.Text, "'", "''") & "'))" & _
                     " AS T1 ON CaracteristicasEspeciales.Codigo = T1.NCaracteristica and T1.NomGrupo = CaracteristicasGrupos.Grupo " & _
                     " WHERE 1=1 and caracteristicasespeciales.tipoproducto='" & TipoProducto & "' " & filtroGrupo & " group by " & _
                     " CaracteristicasGrupos.PedirAlImprimir,T1.PedirAlImprimir,T1.Indice, CaracteristicasGrupos.Grupo, T1.NumImpresion, CaracteristicasEspeciales.Codigo, T1.Valor, " & _
                     " CaracteristicasEspeciales.Nombre, CaracteristicasEspeciales.TipoDato, T1.NArticulo,CaracteristicasGrupos.indice,CaracteristicasGrupos.NumImpresion " &
                     "order by CaracteristicasGrupos.Grupo,isnull(t1.indice,CaracteristicasGrupos.indice)", ds2)

        ' Only the first of consecutive rows with the same Nombre produces a grid row; following
        ' duplicates from the joins are skipped.
        For Each dr In ds2.Tables(0).Rows
            If nombreActual <> ExtraeCampo(dr.Item("Nombre"), "", "dd/MM/yy") Then
                nombreActual = ExtraeCampo(dr.Item("Nombre"), "", "dd/MM/yy")
                ' An empty group becomes "SIN GRUPO", and a header row is added each time the
                ' group changes. For example, rows in groups A, A, B give header A, two rows,
                ' header B, one row.
                If IIf(ExtraeCampo(dr.Item("Grupo"), "SIN GRUPO", "dd/MM/yy") = "", "SIN GRUPO", ExtraeCampo(dr.Item("Grupo"), "SIN GRUPO", "dd/MM/yy")) <> CBActual Then
                    CBActual = IIf(ExtraeCampo(dr.Item("Grupo"), "SIN GRUPO", "dd/MM/yy") = "", "SIN GRUPO", ExtraeCampo(dr.Item("Grupo"), "SIN GRUPO", "dd/MM/yy"))

                    With dgListaColumnas.Rows
                        ' The group name goes in the fourth column; the header row is then styled
                        ' light blue, bold 15 point, and made read-only.
                        .Add("", "", "", CBActual)
                    End With

                    dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).DefaultCellStyle.BackColor = Drawing.Color.LightBlue
                    Dim fuente As New Drawing.Font(dgListaColumnas.DefaultCellStyle.Font.FontFamily, 15, FontStyle.Bold)
                    dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).DefaultCellStyle.Font = fuente
                    dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).ReadOnly = True

                    ' The header's cPedir cell is swapped for a plain text cell, so that column
                    ' shows no editor of its own on header rows.
                    Dim CeldaCHPedir As New DataGridViewTextBoxCell
                    dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cPedir.Index) = CeldaCHPedir

                End If


                ' TipoDato picks the row layout: 0 and 1 use plain text value cells, 2 a check
                ' box, 3 a combo. The tiponombre strings written to cTipo are the ones
                ' EditingControlShowing matches, so they must stay identical.
                Select Case ExtraeCampo(dr.Item("TipoDato"), 0, "dd/MM/yy")

                    Case 0
                        tiponombre = "Alfanumérico"
                        With dgListaColumnas.Rows
                            .Add(ExtraeCampo(dr.Item("NCaracteristica"), "", "dd/MM/yy"), tiponombre, ExtraeCampo(dr.Item("Nombre"), "", "dd/MM/yy"), ExtraeCampo(dr.Item("Valor"), "", "dd/MM/yy"))
                        End With

                        ' A NumImpresion of 0 shows "<NINGUNO>"; any other value, such as 3, shows
                        ' "CAMPO 3".
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cCampoImpresion.Name).Value = IIf(ExtraeCampo(dr.Item("NumImpresion"), 0, "dd/MM/yy") = 0, "<NINGUNO>", "CAMPO " & dr.Item("numImpresion"))

                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cPedir.Index).Value = ExtraeCampo(dr.Item("PedirAlImprimir"), False, "dd/MM/yy")
                    Case 1
                        tiponombre = "Numérico"
                        With dgListaColumnas.Rows
                            .Add(ExtraeCampo(dr.Item("NCaracteristica"), "", "dd/MM/yy"), tiponombre, ExtraeCampo(dr.Item("Nombre"), "", "dd/MM/yy"), ExtraeCampo(dr.Item("Valor"), "", "dd/MM/yy"))


                        End With

                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cCampoImpresion.Name).Value = IIf(ExtraeCampo(dr.Item("NumImpresion"), 0, "dd/MM/yy") = 0, "<NINGUNO>", "CAMPO " & dr.Item("numImpresion"))

                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cPedir.Index).Value = ExtraeCampo(dr.Item("PedirAlImprimir"), False, "dd/MM/yy")


                    Case 2
                        tiponombre = "Booleano(Sí / No)"
                        ' A check-box cell replaces the value cell after the row is added. The
                        ' value is then set again, because the new cell does not carry the value
                        ' passed to Add.
                        Dim Casilla As New DataGridViewCheckBoxCell

                        With dgListaColumnas.Rows
                            .Add(ExtraeCampo(dr.Item("NCaracteristica"), 0, "dd/MM/yy"), tiponombre, ExtraeCampo(dr.Item("Nombre"), "", "dd/MM/yy"), ExtraeCampo(dr.Item("Valor"), False, "dd/MM/yy"))
                        End With

                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cValor.Name) = Casilla
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cValor.Name).Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cValor.Name).Value = ExtraeCampo(dr.Item("Valor"), False, "dd/MM/yy")

                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cCampoImpresion.Name).Value = IIf(ExtraeCampo(dr.Item("NumImpresion"), 0, "dd/MM/yy") = 0, "<NINGUNO>", "CAMPO " & dr.Item("numImpresion"))

                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cPedir.Index).Value = ExtraeCampo(dr.Item("PedirAlImprimir"), False, "dd/MM/yy")


                    Case 3  'Lista de valores
                        tiponombre = "Lista Valores"
                        Dim Lista As New DataGridViewComboBoxCell
                        Dim ds3 As New DataSet
                        valorComboActual = Nothing
                        ' ahora debemos crear celda de tipo comboxBox
                        dgListaColumnas.Rows.Add()
                        ' vamos a seleccionar primero todos los valores posibles de la caracteristica

                        ConsultaSQL("Select valor,indice from ValoresCaracteristicasEspeciales where nCaracteristica='" & _
                                    ExtraeCampo(dr.Item("NCaracteristica"), "", "dd/MM/yy") & "' order by indice", ds3)
                        For Each dr2 In ds3.Tables(0).Rows
                            Lista.Items.Add(dr2.Item("valor"))
                            ' For lists, the stored Valor is the indice of the chosen option. Each
                            ' option's indice text is compared with it: a stored "2" selects the
                            ' option whose indice is 2. If none matches, valorComboActual stays
                            ' Nothing and the combo shows nothing.
                            If CStr(dr2.Item("indice")) = ExtraeCampo(dr.Item("Valor"), 0, "dd/MM/yy") Then
                                valorComboActual = CType(dr2.Item("valor"), String)
                            End If
                        Next

                        ' The combo cell gets its items before its value is set, so the displayed
                        ' value is one of its items.
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cValor.Name) = Lista

                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cCodigo.Name).Value = _
                        ExtraeCampo(dr.Item("NCaracteristica"), "", "dd/MM/yy")
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cTipo.Name).Value = tiponombre

                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cValor.Name).Value = valorComboActual

                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cNombre.Name).Value = _
                        ExtraeCampo(dr.Item("Nombre"), "", "dd/MM/yy")

                        ' cValorCombo keeps the raw indice while cValor shows the option text;
                        ' CellEndEdit keeps the two in step.
                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cValorCombo.Name).Value = _
                        ExtraeCampo(dr.Item("Valor"), 0, "dd/MM/yy")

                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cPedir.Name).Value = ExtraeCampo(dr.Item("PedirAlImprimir"), False, "dd/MM/yy")

                        dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cCampoImpresion.Name).Value = IIf(ExtraeCampo(dr.Item("NumImpresion"), 0, "dd/MM/yy") = 0, "<NINGUNO>", "CAMPO " & dr.Item("numImpresion"))


                End Select

                ' Highlights the name cell of each characteristic row; header rows are left in
                ' their blue style.
                dgListaColumnas.Rows(dgListaColumnas.Rows.Count - 1).Cells(cNombre.Name).Style.BackColor = Drawing.Color.LightGoldenrodYellow

            End If

        Next
    End Sub

    ''' <summary>
    ''' The selected template is captured before the dialog so CargarComboPlantillas can reselect
    ''' it. The grid is reloaded first, using whatever cbPlantillas holds at that moment.
    ''' </summary>
    Private Sub btnDescripciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDescripciones.Click
        Dim frmColFT As New dlgColumnasFTArticulos(TipoProducto)
        Dim codigoseleccionado As Integer = cbPlantillas.SelectedValue

        frmColFT.Owner = Me
        frmColFT.ShowDialog()
        CargarColumnasFT()
        CargarComboPlantillas(codigoseleccionado)

    End Sub


    ''' <summary>
    ''' Both TextChanged handlers are detached from the last editing control. EditingControlShowing
    ''' attaches one each time an edit begins, and the DataGridView reuses its editing control
    ''' between cells, so handlers left attached would pile up.
    ''' </summary>
    Private Sub dgListaColumnas_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgListaColumnas.CellEndEdit
        If Not textoDgFichaTecnica Is Nothing Then
            RemoveHandler textoDgFichaTecnica.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler textoDgFichaTecnica.TextChanged, AddressOf editingControlCar_TextChanged
        End If
        ' After a combo value cell is edited, the indice of the chosen text for this
        ' characteristic is looked up and stored in cValorCombo. If no row matches, cValorCombo
        ' keeps its previous value.
        If dgListaColumnas.Columns(e.ColumnIndex).Name = cValor.Name And TypeOf dgListaColumnas.Rows(e.RowIndex).Cells(e.ColumnIndex) Is DataGridViewComboBoxCell Then
            Dim ds As New DataSet

            ConsultaSQL("Select indice from ValoresCaracteristicasEspeciales where valor='" & Replace("" & dgListaColumnas.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, "'", "''") _
                        & "' and ncaracteristica='" & Replace("" & dgListaColumnas.Rows(e.RowIndex).Cells(cCodigo.Name).Value, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                dgListaColumnas.Rows(e.RowIndex).Cells(cValorCombo.Name).Value = ExtraeCampo(ds.Tables(0).Rows(0).Item("indice"), 0, "dd/MM/yy")
            End If
        End If

    End Sub


    ''' <summary>
    ''' Having this handler keeps the grid's default error dialog from appearing, for example when a
    ''' combo cell's value is not among its items.
    ''' </summary>
    Private Sub dgListaColumnas_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgListaColumnas.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' The first selected cell decides the column. Only cValor cells on Numérico or Alfanumérico
    ''' rows get a TextChanged handler, with autocomplete turned off; check-box and list rows are
    ''' left alone.
    ''' </summary>
    Private Sub dgListaColumnas_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgListaColumnas.EditingControlShowing
        If dgListaColumnas.SelectedCells.Count > 0 Then
            Select Case dgListaColumnas.Columns(dgListaColumnas.SelectedCells(0).ColumnIndex).Name
                Case cValor.Name
                    ' seleccionadas celdas de Valor
                    Dim valor = dgListaColumnas.Rows(dgListaColumnas.SelectedCells(0).RowIndex).Cells(cTipo.Name).Value
                    Select Case valor
                        Case "Numérico"
                            textoDgFichaTecnica = e.Control
                            textoDgFichaTecnica.AutoCompleteMode = AutoCompleteMode.None
                            AddHandler textoDgFichaTecnica.TextChanged, AddressOf editingControlNum_TextChanged
                        Case "Alfanumérico"
                            textoDgFichaTecnica = e.Control
                            textoDgFichaTecnica.AutoCompleteMode = AutoCompleteMode.None
                            AddHandler textoDgFichaTecnica.TextChanged, AddressOf editingControlCar_TextChanged
                    End Select
            End Select

        End If
    End Sub

    ''' <summary>
    ''' A template change rebuilds the characteristic grid, then calls GeneraTablaCombinacionesFT.
    ''' </summary>
    Private Sub cbPlantillas_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPlantillas.SelectedIndexChanged
        CargarColumnasFT()
        GeneraTablaCombinacionesFT()
    End Sub

    Private Sub dgListaColumnas_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dgListaColumnas.DragDrop
        ' Drop coordinates arrive in screen space and are converted to grid coordinates before
        ' hit-testing; a drop outside any row exits.
        Dim clientPoint As Drawing.Point = dgListaColumnas.PointToClient(New Point(e.X, e.Y))

        ' Get the row that is below the mouse pointer.
        Dim filaDestino As Integer = dgListaColumnas.HitTest(clientPoint.X, clientPoint.Y).RowIndex
        If filaDestino < 0 Then Exit Sub
        Dim destinationRow As DataGridViewRow = _
            dgListaColumnas.Rows(filaDestino)

        ' If the location is valid, move the row from its old index to this location.
        If ((destinationRow.Index >= 0 _
                    And destinationRow.Index < dgListaColumnas.Rows.Count)) Then

            ' The dragged row is the row object passed to DoDragDrop in dgListaColumnas_MouseDown.
            ' It is removed and reinserted at the destination index, and dropping it on itself
            ' does nothing.
            Dim draggedRow As DataGridViewRow = _
                        CType(e.Data.GetData(GetType(DataGridViewRow)), DataGridViewRow)
            If destinationRow.Index <> draggedRow.Index Then
                dgListaColumnas.Rows.RemoveAt(draggedRow.Index)

                ' Insert the DataGridViewRow at the new location.
                dgListaColumnas.Rows.Insert(destinationRow.Index, draggedRow)
            End If
        End If
    End Sub

    Private Sub dgListaColumnas_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles dgListaColumnas.DragEnter
        ' The effect must be one allowed by DoDragDrop in dgListaColumnas_MouseDown; otherwise the drop
        ' is refused.
        e.Effect = DragDropEffects.Copy
    End Sub

    ' Make sure the mouse pointer is over data-containing cells
    ' when using the left mouse button to drag.
    Private Sub dgListaColumnas_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgListaColumnas.MouseDown
        ' A left-button press with X below 38 over a row starts a drag carrying that row object;
        ' presses elsewhere keep normal selection and editing.
        If (e.Button = MouseButtons.Left) Then
            If (e.X < 38) Then
                Dim ht As DataGridView.HitTestInfo
                ht = dgListaColumnas.HitTest(e.X, e.Y)
                If (ht.RowIndex >= 0) Then
                    Dim draggedRow As DataGridViewRow = dgListaColumnas.Rows(ht.RowIndex)
                    If (draggedRow IsNot Nothing) Then
                        dgListaColumnas.DoDragDrop(draggedRow, DragDropEffects.Copy)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' An empty path shows a message. A path to a missing file shows a message and reopens the file
    ''' browser. Otherwise a new item is built in the same layout as CargarDocumentacion, with its
    ''' code from AsignaCodigoDocumento.
    ''' </summary>
    Private Sub btnAñadirDocumento_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirDocumento.Click
        If txtPathDocumento.Text = "" Then
            MsgBox("Debe elegir un documento para poder añadirlo", MsgBoxStyle.Information)
        ElseIf Not File.Exists(txtPathDocumento.Text) Then
            MsgBox("El documento indicado no existe, indique otro", MsgBoxStyle.Information)
            btnBuscarDocumento.PerformClick()
        Else
            Dim Documento As FileStream
            Dim VecDocumento() As Byte
            ' The bytes come from the stream opened in AbrirDocumento_FileOk, not from the path in
            ' txtPathDocumento.
            Documento = strDocumento
            TablaDocumentacion.Items.Add(AsignaCodigoDocumento())
            TablaDocumentacion.Items(TablaDocumentacion.Items.Count - 1).SubItems.Add(NombreDocumento)
            TablaDocumentacion.Items(TablaDocumentacion.Items.Count - 1).SubItems.Add(txtDescripcionDocumento.Text)
            TablaDocumentacion.Items(TablaDocumentacion.Items.Count - 1).SubItems.Item(1).Tag = ExtensionDocumento

            ' The array is sized to the stream length: a 1500-byte file gives indices 0 to 1499.
            ReDim VecDocumento(Documento.Length - 1)
            ' The Tag holds this same array, so the bytes read below are what the item ends up
            ' carrying.
            TablaDocumentacion.Items(TablaDocumentacion.Items.Count - 1).Tag = VecDocumento
            ' The stream is rewound so the whole file is read from its start, even if the stream
            ' had already been read.
            Documento.Position = 0
            Documento.Read(VecDocumento, 0, Documento.Length)

        End If
    End Sub

End Class
