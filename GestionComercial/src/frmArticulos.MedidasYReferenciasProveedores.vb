' Keeps, for the article on the form, the unit-of-measure data of each colour/size combination,
' deletes stock combinations, and runs the supplier references grid. Measures are loaded into a
' dlgMedidasCombinacion. Only when that dialog closes with OK are the stored rows for that
' article, colour and size deleted and rewritten, and the combination grid rebuilt. On the
' supplier grid, EditingControlShowing gives the shared editing control either autocomplete or a
' TextChanged handler, and CellEndEdit removes the handler and fills the other column from
' Proveedores. RowValidating then rejects duplicate or unknown supplier codes, and
' textoDgReferencias carries the editing control between these handlers.
Imports System.data.SqlClient
Imports ClaseMantenimiento.ClasesConstantes
Imports GestionComercial.ModuloComun
Imports GestionComercial.My.Resources

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    Friend WithEvents cNMedida As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cCantidadUnidadMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUnidadesLector As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAltoCubicaje As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAnchoCubicaje As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cProfundoCUbicaje As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPeso As System.Windows.Forms.DataGridViewTextBoxColumn

#Region "Propiedades Medidas"
    ''' <summary>
    ''' The colour comes from the clicked column's Name and the size from the first cell of the
    ''' clicked row, so one cell identifies one article/colour/size combination. A negative row,
    ''' such as a header click, does nothing.
    ''' </summary>
    Private Sub CargarDatosCombinacionMedidas(ByVal Columna As Integer, ByVal Fila As Integer)
        If Fila < 0 Then Exit Sub
        Dim DatosCombinacion As New DataTable
        Dim dlg As New dlgMedidasCombinacion
        dlg.Owner = Me

        Dim Color As String = dgCombinacionesMedidas.Columns(Columna).Name
        Dim Talla As String = dgCombinacionesMedidas.Rows(Fila).Cells(0).Value

        ' A cell holding "X" marks a combination that does not exist, so there is nothing to edit.
        If dgCombinacionesMedidas(Columna, Fila).Value = "X" Then
            MsgBox("No se pueden editar las medidas. Esta combinación no existe.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Default units sort first, so a unit marked Defecto heads the dialog's unit column list.
        ConsultaSQL("Select NMedida from UnidadesMedida ORDER BY Defecto DESC,NMedida", DatosCombinacion)
        For Each filaDatos As DataRow In DatosCombinacion.Rows
            dlg.cNMedida.Items.Add(ExtraeCampo(filaDatos("NMedida")))
        Next

        ' ISNULL turns a null colour or size into an empty string, so an empty colour or size here
        ' matches rows that the insert below stored as null.
        ConsultaSQL("Select MedidasArticulos.NMedida,MedidasArticulos.Cantidad,MedidasArticulos.UnidadesLector,MedidasArticulos.Alto,MedidasArticulos.Ancho,MedidasArticulos.Profundo,MedidasArticulos.Peso from MedidasArticulos Where NArticulo='" & TextoSQL(txtCodigo.Text) & "' and ISNULL(Color,'')='" & TextoSQL(Color) & "' and ISNULL(Talla,'')='" & TextoSQL(Talla) & "'", dlg.dtMedidasArticulo)
        ' With no stored measures, the loaded table is replaced by a new typed table and filled
        ' with the default unit at quantity 1 and zero dimensions.
        If dlg.dtMedidasArticulo.Rows.Count <= 0 Then
            dlg.dtMedidasArticulo = New dsAplicacion.MedidasArticuloDataTable
            ConsultaSQL("Select NMedida, 1 AS Cantidad, 0 as Alto, 0 as Ancho, 0 as Profundo from UnidadesMedida Where Defecto='1'", dlg.dtMedidasArticulo)
        End If

        ' Each unit row becomes a grid row, and its name is added to all four default pickers, so
        ' a default can only be one of this combination's own units.
        If dlg.dtMedidasArticulo.Rows.Count > 0 Then
            Dim IndiceFila As Integer
            For Each filaDatos As DataRow In dlg.dtMedidasArticulo.Rows
                IndiceFila = dlg.dgMedidas.Rows.Add()
                dlg.dgMedidas.Rows(IndiceFila).Cells(dlg.cNMedida.Name).Value = ExtraeCampo(filaDatos("NMedida"))
                dlg.dgMedidas.Rows(IndiceFila).Cells(dlg.cCantidadUnidadMedida.Name).Value = ExtraeCampo(filaDatos("Cantidad"), 0)
                dlg.dgMedidas.Rows(IndiceFila).Cells(dlg.cUnidadesLector.Name).Value = ExtraeCampo(filaDatos("UnidadesLector"), 1)
                dlg.dgMedidas.Rows(IndiceFila).Cells(dlg.cAltoCubicaje.Name).Value = ExtraeCampo(filaDatos("Alto"), 0)
                dlg.dgMedidas.Rows(IndiceFila).Cells(dlg.cAnchoCubicaje.Name).Value = ExtraeCampo(filaDatos("Ancho"), 0)
                dlg.dgMedidas.Rows(IndiceFila).Cells(dlg.cProfundoCUbicaje.Name).Value = ExtraeCampo(filaDatos("Profundo"), 0)
                dlg.dgMedidas.Rows(IndiceFila).Cells(dlg.cPeso.Name).Value = ExtraeCampo(filaDatos("Peso"), 0)
                dlg.cbMedidaArticulo.Items.Add(ExtraeCampo(filaDatos("NMedida")))
                dlg.cbMedidaCompras.Items.Add(ExtraeCampo(filaDatos("NMedida")))
                dlg.cbMedidaVentas.Items.Add(ExtraeCampo(filaDatos("NMedida")))
                dlg.cbMedidaProduccion.Items.Add(ExtraeCampo(filaDatos("NMedida")))
            Next
        End If

        DatosCombinacion = New DataTable
        ' FindStringExact returns -1 for a stored default that is not among the combination's
        ' units, which leaves that picker with nothing selected.
        ConsultaSQL("Select NMedidaArticulo, NMedidaCompras, NMedidaVentas, NMedidaProduccion from MedidasArticulosPorDefecto Where NArticulo='" & TextoSQL(txtCodigo.Text) & "' and isnull(Color,'')='" & TextoSQL(Color) & "' and ISNULL(Talla,'')='" & TextoSQL(Talla) & "'", DatosCombinacion)
        If DatosCombinacion.Rows.Count > 0 Then
            dlg.cbMedidaArticulo.SelectedIndex = dlg.cbMedidaArticulo.FindStringExact(ExtraeCampo(DatosCombinacion.Rows(0).Item("NMedidaArticulo")))
            dlg.cbMedidaCompras.SelectedIndex = dlg.cbMedidaCompras.FindStringExact(ExtraeCampo(DatosCombinacion.Rows(0).Item("NMedidaCompras")))
            dlg.cbMedidaVentas.SelectedIndex = dlg.cbMedidaVentas.FindStringExact(ExtraeCampo(DatosCombinacion.Rows(0).Item("NMedidaVentas")))
            dlg.cbMedidaProduccion.SelectedIndex = dlg.cbMedidaProduccion.FindStringExact(ExtraeCampo(DatosCombinacion.Rows(0).Item("NMedidaProduccion")))
        Else
            ' Without stored defaults, each picker takes its first unit, which is the first row of
            ' the measures table.
            If dlg.cbMedidaArticulo.Items.Count > 0 Then dlg.cbMedidaArticulo.SelectedIndex = 0
            If dlg.cbMedidaCompras.Items.Count > 0 Then dlg.cbMedidaCompras.SelectedIndex = 0
            If dlg.cbMedidaVentas.Items.Count > 0 Then dlg.cbMedidaVentas.SelectedIndex = 0
            If dlg.cbMedidaProduccion.Items.Count > 0 Then dlg.cbMedidaProduccion.SelectedIndex = 0
        End If

        ' On OK the saved set is replaced, not merged: every stored row for the combination is
        ' deleted and each row of dlg.dtMedidasArticulo is inserted. Any unit the dialog no longer
        ' has is therefore removed. On Cancel nothing is written.
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            EjecutaSQL("Delete MedidasArticulos Where NArticulo='" & TextoSQL(txtCodigo.Text) & "' and ISNULL(Talla,'')='" & TextoSQL(Talla) & "' and ISNULL(Color,'')='" & TextoSQL(Color) & "'")

            For Each filaDatos As DataRow In dlg.dtMedidasArticulo.Rows
                ' Str always writes a period as the decimal separator, whatever the culture, and
                ' puts a leading space before non-negative numbers. For example, 2.5 becomes "
                ' 2.5" inside the quoted value. An empty colour or size is stored as null.
                EjecutaSQL("Insert into MedidasArticulos (NArticulo,Color,Talla,NMedida,Cantidad,UnidadesLector,Alto,Ancho,Profundo,Peso) values ('" & TextoSQL(txtCodigo.Text) & "'," _
                & IIf(Color = "", "null", "'" & TextoSQL(Color) & "'") & "," _
                & IIf(Talla = "", "null", "'" & TextoSQL(Talla) & "'") & ",'" _
                & TextoSQL(ExtraeCampo(filaDatos("NMedida"))) & "','" _
                & Str(ExtraeCampo(filaDatos("Cantidad"), 1)) & "','" _
                & Str(ExtraeCampo(filaDatos("UnidadesLector"), 1)) & "','" _
                & Str(ExtraeCampo(filaDatos("Alto"), 0)) & "','" _
                & Str(ExtraeCampo(filaDatos("Ancho"), 0)) & "','" _
                & Str(ExtraeCampo(filaDatos("Profundo"), 0)) & "','" _
                & Str(ExtraeCampo(filaDatos("Peso"), 0)) & "')")

            Next
            ' The default units are replaced the same way, taking the text shown in each picker,
            ' which is empty when nothing was selected.
            EjecutaSQL("Delete MedidasArticulosPorDefecto Where NArticulo='" & TextoSQL(txtCodigo.Text) & "' and ISNULL(Talla,'')='" & TextoSQL(Talla) & "' and ISNULL(Color,'')='" & TextoSQL(Color) & "'")
            EjecutaSQL("Insert into MedidasArticulosPorDefecto (NArticulo,Color,Talla,NMedidaArticulo,NMedidaCompras,NMedidaVentas,NMedidaProduccion) values ('" & TextoSQL(txtCodigo.Text) & "'," _
                   & IIf(Color = "", "null", "'" & TextoSQL(Color) & "'") & "," _
                   & IIf(Talla = "", "null", "'" & TextoSQL(Talla) & "'") & ",'" _
                   & TextoSQL(dlg.cbMedidaArticulo.Text) & "','" _
                   & TextoSQL(dlg.cbMedidaCompras.Text) & "','" _
                   & TextoSQL(dlg.cbMedidaVentas.Text) & "','" _
                   & TextoSQL(dlg.cbMedidaProduccion.Text) _
                   & "')")

            ' Rebuilds the combination grid so it reflects what was just saved.
            GeneraTablaCombinacionesMedidas()
        End If
    End Sub

#End Region

#Region "Borrar combinaciones"
    ''' <summary>
    ''' Runs only when the stock grid has a selected cell. It passes the first cell of the row and
    ''' the column's HeaderText (not its Name) with the article code, then refreshes the cell states
    ''' and reloads the size and colour tables.
    ''' </summary>
    Private Sub EliminarDatosCombinacion(ByVal Columna As Integer, ByVal Fila As Integer)
        If dgCombinacionesStock.SelectedCells.Count > 0 Then
            clsDatosArticulo.EliminarCombinacionArticulo(txtCodigo.Text, dgCombinacionesStock.Rows(Fila).Cells(0).Value, dgCombinacionesStock.Columns(Columna).HeaderText)
            CambiarEstadoCeldasEliminarCombinacion(Columna, Fila)
            CargarTablaTallas()
            CargarTablaColores()
        End If
    End Sub
#End Region

#Region "Proveedores Referencias"

    ''' <summary>
    ''' Holds the editing control last shown by the supplier grid, so CellEndEdit can remove the
    ''' TextChanged handler that EditingControlShowing added.
    ''' </summary>
    Private textoDgReferencias As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' While this is False, RowValidating skips both the duplicate check and the supplier lookup.
    ''' </summary>
    Private referenciasCargadas As Boolean

    Private Sub dgReferenciasProveedores_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgReferenciasProveedores.CellClick
        ' Enters edit mode on a single click, with the cell's text selected.
        dgReferenciasProveedores.BeginEdit(True)
    End Sub

    Private Sub dgReferenciasProveedores_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgReferenciasProveedores.CellContentClick
    End Sub

    Private Sub dgReferenciasProveedores_CellEndEdit(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgReferenciasProveedores.CellEndEdit
        Dim ds As DataSet
        ' The grid reuses its editing control from cell to cell, so the handlers are removed at
        ' the end of each edit to keep them from piling up. Removing a handler that is not
        ' attached has no effect.
        If Not textoDgReferencias Is Nothing Then
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
            RemoveHandler textoDgReferencias.TextChanged, AddressOf textoDgNumeroReferencias_TextChanged
        End If
        ds = New DataSet

        Dim columna As String = dgReferenciasProveedores.Columns(e.ColumnIndex).Name
        ' Typing a code looks the supplier up by NProveedor and typing a name looks it up by
        ' Nombre. Either way, both columns are then set from the first match. With no match, the
        ' typed value stays as it is.
        If columna = cNProveedorRefPro.Name Then
            ' A cell left empty (Nothing compares equal to "" in VB) makes no lookup.
            If Not dgReferenciasProveedores.Item(e.ColumnIndex, e.RowIndex).Value = "" Then
                'Tenemos que buscar en la base de datos el proveedor
                ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & TextoSQL(dgReferenciasProveedores.Item(e.ColumnIndex, e.RowIndex).Value) & "'", ds)
                If ds.Tables(0).Rows.Count > 0 Then
                    'Si estamos aqui es que ya hemos encontrado el proveedor por su codigo. Mostramos el nombre.
                    dgReferenciasProveedores.Item(cNProveedorRefPro.Name, e.RowIndex).Value = ExtraeCampo(ds.Tables(0).Rows(0)("NProveedor"))
                    dgReferenciasProveedores.Item(cProveedorRefPro.Name, e.RowIndex).Value = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"))
                End If
            End If
        ElseIf columna = cProveedorRefPro.Name Then
            If Not dgReferenciasProveedores.Item(e.ColumnIndex, e.RowIndex).Value = "" Then
                'Tenemos que buscar en la base de datos el proveedor
                ConsultaSQL("SELECT * FROM Proveedores WHERE Nombre='" & TextoSQL(dgReferenciasProveedores.Item(e.ColumnIndex, e.RowIndex).Value) & "'", ds)
                If ds.Tables(0).Rows.Count > 0 Then
                    dgReferenciasProveedores.Item(cNProveedorRefPro.Name, e.RowIndex).Value = ExtraeCampo(ds.Tables(0).Rows(0)("NProveedor"))
                    dgReferenciasProveedores.Item(cProveedorRefPro.Name, e.RowIndex).Value = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"))
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' The column is taken from the first selected cell, and the supplier list is queried again
    ''' every time a code or name cell starts editing.
    ''' </summary>
    Private Sub dgReferenciasProveedores_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles dgReferenciasProveedores.EditingControlShowing
        If dgReferenciasProveedores.SelectedCells.Count > 0 Then
            Dim columna As String = dgReferenciasProveedores.Columns(dgReferenciasProveedores.SelectedCells(0).ColumnIndex).Name
            If columna = cNProveedorRefPro.Name Then
                textoDgReferencias = e.Control
                Dim ds As DataSet = New DataSet
                textoDgReferencias.AutoCompleteSource = AutoCompleteSource.CustomSource
                textoDgReferencias.AutoCompleteMode = AutoCompleteMode.SuggestAppend
                Dim datos As AutoCompleteStringCollection = New AutoCompleteStringCollection()
                ConsultaSQL("SELECT NProveedor FROM Proveedores", ds)
                For Each fila As DataRow In ds.Tables(0).Rows
                    datos.Add(fila!NProveedor)
                Next
                textoDgReferencias.AutoCompleteCustomSource = datos
            ElseIf columna = cProveedorRefPro.Name Then
                textoDgReferencias = e.Control
                Dim ds As DataSet = New DataSet
                textoDgReferencias.AutoCompleteSource = AutoCompleteSource.CustomSource
                textoDgReferencias.AutoCompleteMode = AutoCompleteMode.SuggestAppend
                Dim datos As AutoCompleteStringCollection = New AutoCompleteStringCollection()
                ConsultaSQL("SELECT Nombre FROM Proveedores", ds)
                For Each fila As DataRow In ds.Tables(0).Rows
                    datos.Add(fila!Nombre)
                Next
                textoDgReferencias.AutoCompleteCustomSource = datos
            Else
                ' Autocomplete is switched off here because the reused control would otherwise
                ' keep the suggestions of the last supplier column.
                textoDgReferencias = e.Control
                textoDgReferencias.AutoCompleteMode = AutoCompleteMode.None
                AddHandler textoDgReferencias.TextChanged, AddressOf textoDgTextoReferencias_TextChanged
            End If

        End If
    End Sub

    ''' <summary>
    ''' Column 0 is treated as the supplier code throughout.
    ''' </summary>
    Private Sub dgReferenciasProveedores_RowValidating(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles dgReferenciasProveedores.RowValidating
        If Not referenciasCargadas Then Exit Sub
        If dgReferenciasProveedores.Rows(e.RowIndex).IsNewRow Then Exit Sub

        Dim encontrada As Boolean

        ' The loop runs over every row without stopping early; any other row with the same
        ' non-empty code sets the flag. For example, validating row 2 with "P01" while row 0 also
        ' holds "P01" matches at i=0 and cancels. An empty code never counts as a duplicate, so it
        ' goes on to the lookup.
        For i As Integer = 0 To dgReferenciasProveedores.Rows.Count - 1
            If Not CStr(dgReferenciasProveedores(0, e.RowIndex).Value) = "" And dgReferenciasProveedores(0, e.RowIndex).Value = dgReferenciasProveedores(0, i).Value And Not i = e.RowIndex Then
                encontrada = True
            End If
        Next

        If encontrada Then
            MsgBox("Ya existe una entrada para este proveedor", MsgBoxStyle.Exclamation)
            ' Cancelling keeps the focus on the row until the user corrects it.
            e.Cancel = True
        Else
            Dim ds As DataSet = New DataSet
            'Tenemos que buscar en la base de datos el proveedor por el Código
            ConsultaSQL("SELECT * FROM Proveedores WHERE NProveedor='" & TextoSQL(dgReferenciasProveedores.Item(0, e.RowIndex).Value) & "'", ds)
            ' A known code refreshes both columns from the database, so a row is only left with a
            ' code that exists in Proveedores.
            If ds.Tables(0).Rows.Count > 0 Then
                'Si estamos aqui es que ya hemos encontrado el proveedor por su codigo. Mostramos el nombre.
                dgReferenciasProveedores.Item(cNProveedorRefPro.Name, e.RowIndex).Value = ExtraeCampo(ds.Tables(0).Rows(0)("NProveedor"))
                dgReferenciasProveedores.Item(cProveedorRefPro.Name, e.RowIndex).Value = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"))
            Else
                MsgBox("Debe indicar un proveedor valido.", MsgBoxStyle.Information)
                e.Cancel = True
            End If
        End If


    End Sub

#End Region

End Class
