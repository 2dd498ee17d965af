' Rebuilds the stored process and label details of one article line from the process grid, and
' fills the balance-level grid from article lookups. GuardarProcesos works in two steps. It first
' removes every row of Orden.dtDetalleProcesos and Orden.dtDetalleEtiquetadoOrden that belongs to
' the line. It then adds one process row for each grid row, plus label rows read from DataTables
' kept in cell Tags. In the balance-level grid, CellEndEdit and
' AsignarDatosFilaConceptosNivelesSaldo share the row Tag: they write the article number there,
' and later size or color lookups read it back.
Imports GestionComercial.ModuloComun

Partial Public Class frmDetalleOrdenProduccion
    Inherits System.Windows.Forms.Form

#Region "Enumeraciones"


#End Region

#Region "Strings"

#End Region

#Region "Objetos"

#End Region

#Region "Módulos Varios"
    ''' <summary>
    ''' Replaces the line's process and label rows with what dgFasesProceso currently shows, so
    ''' calling it twice yields the same rows rather than duplicates. Each container name passed to
    ''' the process row comes from the header of the column just left of each cModEnvase column,
    ''' starting two characters after the first colon. Mid is 1-based, so for a header "Envase 1:
    ''' Caja" IndexOf(":") is 8, Mid starts at 11 and returns "Caja". A header without a colon gives
    ''' IndexOf -1 and Mid start 2, dropping only the first character.
    ''' </summary>
    Private Sub GuardarProcesos(ByVal IDLinea As Integer)

        'NOTA: Es mejor hacer el add en vez de importar directamaente este datatable 'FrmDetalleOrdenProduccion.dtDetalleProcesos.merge(Proceso).  de esta forma ajusto al orden del dato y no regenro la columna ID del datatable(en teoria regenera ID pero de lios qu puede dar)

        Dim RayaModEnvase1() As String, RayaModEnvase2() As String, RayaModEnvase3() As String
        Dim CantidadAutomaticaEnvase1 As Integer, CantidadAutomaticaEnvase2 As Integer, CantidadAutomaticaEnvase3 As Integer
        Dim CreacionAutomaticaEnvase1 As Boolean, CreacionAutomaticaEnvase2 As Boolean, CreacionAutomaticaEnvase3 As Boolean
        ' Not reset per row, unlike the creation and quantity values below.
        Dim NTipoProceso As Integer

        'Borro todos los envases, etiquetas, etc de esa linea de articulo
        Dim DV As New DataView(Orden.dtDetalleProcesos, "idLineaArticulo=" & IDLinea, "", DataViewRowState.CurrentRows)
        ' Always deletes the last row of the view. Each Delete takes the row out of the
        ' CurrentRows view: added rows are removed, and other rows are marked Deleted. Count
        ' therefore falls by one on each pass, and the loop ends once none of the line's rows
        ' remain.
        While DV.Count > 0
            DV.Delete(DV.Count - 1)
        End While
        ' Same clearing for the label rows of the line, so the labels re-added below don't pile up
        ' on top of old ones.
        DV = New DataView(Orden.dtDetalleEtiquetadoOrden, "idLineaArticulo=" & IDLinea, "", DataViewRowState.CurrentRows)
        While DV.Count > 0
            DV.Delete(DV.Count - 1)
        End While

        ' One process row is added per grid row, in grid order, which is the order the earlier
        ' note relies on.
        For Each Row As DataGridViewRow In dgFasesProceso.Rows

            If Not Row.IsNewRow Then
                ' Resets the automatic values for each row, so a container without Tag data never
                ' inherits the previous row's creation flag or quantity.
                CreacionAutomaticaEnvase1 = False : CreacionAutomaticaEnvase2 = False : CreacionAutomaticaEnvase3 = False
                CantidadAutomaticaEnvase1 = 0 : CantidadAutomaticaEnvase2 = 0 : CantidadAutomaticaEnvase3 = 0

                'Si no hay envases, no hay modificaciones
                If Row.Cells(cEnvase1.Name).Value = False Then Row.Cells(cModEnvase1.Name).Tag = Nothing
                ' Clearing the modification Tag of an unchecked container also means the label
                ' loop below adds no labels for that container.
                If Row.Cells(cEnvase2.Name).Value = False Then Row.Cells(cModEnvase2.Name).Tag = Nothing
                If Row.Cells(cEnvase3.Name).Value = False Then Row.Cells(cModEnvase3.Name).Tag = Nothing

                'Si no es nothing Y es una cadena (viene de BBDD)
                If Row.Cells(cEnvase1.Name).Tag <> "" And ExtraeCampo(Row.Cells(cEnvase1.Name).Value, False, "dd/MM/yy") = True Then
                    ' The Tag is read as "flag/number" split on "/". For example "True/2" gives
                    ' automatic creation = True and automatic quantity 2. A Tag without a "/" makes the (1) index
                    ' fail.
                    RayaModEnvase1 = Row.Cells(cEnvase1.Name).Tag.ToString.Split("/")
                    ' CBool accepts text such as "True" or "False"; any other first part throws.
                    CreacionAutomaticaEnvase1 = CBool(RayaModEnvase1(0))
                    CantidadAutomaticaEnvase1 = CInt(RayaModEnvase1(1))  'Dentro de cModEnvase1.Tag esta el PRODENVTipoProceso y el PRODENVUnidades
                End If
                ' Container 2 uses the same "flag/number" Tag format as container 1. It is parsed
                ' only when the Tag is non-empty and the checkbox value, read through ExtraeCampo
                ' with False as fallback, is True.
                If Row.Cells(cEnvase2.Name).Tag <> "" And ExtraeCampo(Row.Cells(cEnvase2.Name).Value, False, "dd/MM/yy") = True Then
                    RayaModEnvase2 = Row.Cells(cEnvase2.Name).Tag.ToString.Split("/")
                    CreacionAutomaticaEnvase2 = CBool(RayaModEnvase2(0))
                    CantidadAutomaticaEnvase2 = CInt(RayaModEnvase2(1))
                End If
                ' Container 3, same rule as containers 1 and 2.
                If Row.Cells(cEnvase3.Name).Tag <> "" And ExtraeCampo(Row.Cells(cEnvase3.Name).Value, False, "dd/MM/yy") = True Then
                    RayaModEnvase3 = Row.Cells(cEnvase3.Name).Tag.ToString.Split("/")
                    CreacionAutomaticaEnvase3 = CBool(RayaModEnvase3(0))
                    CantidadAutomaticaEnvase3 = CInt(RayaModEnvase3(1))
                End If

                ' Maps the grid's type text to the TiposProceso value stored in the process row.
                ' Text matching none of the three cases leaves NTipoProceso as it was: 0 (Interno)
                ' on the first row, or the previous row's type afterwards.
                Select Case Row.Cells(cTipoProceso.Name).Value
                    Case "INTERNO" : NTipoProceso = TiposProceso.Interno
                    Case "EXTERNO" : NTipoProceso = TiposProceso.Externo
                    Case "REVISIÓN" : NTipoProceso = TiposProceso.Revision
                End Select

                'ACHTUNG QUE AL HACER EL ADDPROCESO SE ME PIERDE LA INFORMACION DE VALIDACION Y AUTORIZACION
                Orden.dtDetalleProcesos.AddDetalleProcesosOrdenRow(IDLinea, _
                                                                    CLng(Row.Tag), _
                                                                    Row.HeaderCell.Value, _
                                                                    Row.Cells(cCreacion.Name).Value, _
                                                                    Row.Cells(cValidacion.Name).Value, _
                                                                    Row.Cells(cEnvase1.Name).Value, _
                                                                    Row.Cells(cEnvase2.Name).Value, _
                                                                    Row.Cells(cEnvase3.Name).Value, _
                                                                    Row.Cells(cFinalizacion.Name).Value, _
                                                                    Mid(dgFasesProceso.Columns(cModEnvase1.Index - 1).HeaderText, dgFasesProceso.Columns(cModEnvase1.Index - 1).HeaderText.IndexOf(":") + 3), _
                                                                    Mid(dgFasesProceso.Columns(cModEnvase2.Index - 1).HeaderText, dgFasesProceso.Columns(cModEnvase2.Index - 1).HeaderText.IndexOf(":") + 3), _
                                                                    Mid(dgFasesProceso.Columns(cModEnvase3.Index - 1).HeaderText, dgFasesProceso.Columns(cModEnvase3.Index - 1).HeaderText.IndexOf(":") + 3), _
                                                                    CreacionAutomaticaEnvase1, _
                                                                    CreacionAutomaticaEnvase2, _
                                                                    CreacionAutomaticaEnvase3, _
                                                                    CantidadAutomaticaEnvase1, _
                                                                    CantidadAutomaticaEnvase2, _
                                                                    CantidadAutomaticaEnvase3, _
                                                                    0, _
                                                                    NTipoProceso, _
                                                                    False, False, False, False, _
                                                                    txtNProveedor.Text, _
                                                                    lbProveedor.Text, _
                                                                    "", _
                                                                    CBool(ExtraeCampo(Row.Cells(cConexionMaquinas.Name).Value, False, "dd/MM/yy")), _
                                                                    CBool(ExtraeCampo(Row.Cells(cEspecificarUnidadesMolde.Name).Value, False, "dd/MM/yy")), _
                                                                    CShort(ExtraeCampo(Row.Cells(cEstadoProceso.Name).Value, 0, "dd/MM/yy")), _
                                                                    CBool(ExtraeCampo(Row.Cells(cOcultarNivelesSaldo.Name).Value, False, "dd/MM/yy")), _
                                                                    CBool(ExtraeCampo(Row.Cells(cEspecificarMotivoSaldo.Name).Value, False, "dd/MM/yy")))

                ' Reused for each of the four label tables read from cell Tags below.
                Dim dtTemp As DataTable
                ' Añado la información de etiquetas para las etiquetas de salida
                If Not IsNothing(Row.Cells(cEtiquetado.Name).Tag) Then
                    ' The cEtiquetado Tag must hold a DataTable with the columns NNivelSaldo,
                    ' IDEtiqueta, NCopias, NivelSaldo, Nombre and NDiseñoEtiqueta; any other
                    ' object type throws on this cast.
                    dtTemp = CType(Row.Cells(cEtiquetado.Name).Tag, DataTable)
                    For Each RowEtiquetado As DataRow In dtTemp.Rows
                        ' The second-to-last argument tells label groups apart: 0 marks output
                        ' labels, and 1, 2 and 3 mark the labels of containers 1 to 3. Nombre goes
                        ' through ExtraeCampo with "" as fallback, while the other fields are
                        ' passed as stored.
                        Orden.dtDetalleEtiquetadoOrden.AddDetalleEtiquetadoOrdenRow(CLng(Row.Cells(cNFilaArticulo.Name).Value), _
                                                                                    CLng(Row.Tag), _
                                                                                    RowEtiquetado("NNivelSaldo"), _
                                                                                    RowEtiquetado("IDEtiqueta"), _
                                                                                    RowEtiquetado("NCopias"), _
                                                                                    RowEtiquetado("NivelSaldo"), _
                                                                                    ExtraeCampo(RowEtiquetado("Nombre"), "", "dd/MM/yy"), _
                                                                                    0, RowEtiquetado("NDiseñoEtiqueta"))
                    Next
                End If

                ' Añado la información de etiquetas para las etiquetas de envase1
                If Not IsNothing(Row.Cells(cModEnvase1.Name).Tag) Then
                    ' Container 1 labels are stored with group 1; the Tag was already cleared
                    ' above if the container is unchecked.
                    dtTemp = CType(Row.Cells(cModEnvase1.Name).Tag, DataTable)
                    For Each RowEtiquetado As DataRow In dtTemp.Rows
                        Orden.dtDetalleEtiquetadoOrden.AddDetalleEtiquetadoOrdenRow(CLng(Row.Cells(cNFilaArticulo.Name).Value), _
                                                                                    CLng(Row.Tag), _
                                                                                    RowEtiquetado("NNivelSaldo"), _
                                                                                    RowEtiquetado("IDEtiqueta"), _
                                                                                    RowEtiquetado("NCopias"), _
                                                                                    RowEtiquetado("NivelSaldo"), _
                                                                                    ExtraeCampo(RowEtiquetado("Nombre"), "", "dd/MM/yy"), _
                                                                                    1, RowEtiquetado("NDiseñoEtiqueta"))
                    Next
                End If

                ' Añado la información de etiquetas para las etiquetas de envase2
                If Not IsNothing(Row.Cells(cModEnvase2.Name).Tag) Then
                    ' Container 2 labels are stored with group 2.
                    dtTemp = CType(Row.Cells(cModEnvase2.Name).Tag, DataTable)
                    For Each RowEtiquetado As DataRow In dtTemp.Rows
                        Orden.dtDetalleEtiquetadoOrden.AddDetalleEtiquetadoOrdenRow(CLng(Row.Cells(cNFilaArticulo.Name).Value), _
                                                                                    CLng(Row.Tag), _
                                                                                    RowEtiquetado("NNivelSaldo"), _
                                                                                    RowEtiquetado("IDEtiqueta"), _
                                                                                    RowEtiquetado("NCopias"), _
                                                                                    RowEtiquetado("NivelSaldo"), _
                                                                                    ExtraeCampo(RowEtiquetado("Nombre"), "", "dd/MM/yy"), _
                                                                                    2, RowEtiquetado("NDiseñoEtiqueta"))
                    Next
                End If

                ' Añado la información de etiquetas para las etiquetas de envase3
                If Not IsNothing(Row.Cells(cModEnvase3.Name).Tag) Then
                    ' Container 3 labels are stored with group 3.
                    dtTemp = CType(Row.Cells(cModEnvase3.Name).Tag, DataTable)
                    For Each RowEtiquetado As DataRow In dtTemp.Rows
                        Orden.dtDetalleEtiquetadoOrden.AddDetalleEtiquetadoOrdenRow(CLng(Row.Cells(cNFilaArticulo.Name).Value), _
                                                                                    CLng(Row.Tag), _
                                                                                    RowEtiquetado("NNivelSaldo"), _
                                                                                    RowEtiquetado("IDEtiqueta"), _
                                                                                    RowEtiquetado("NCopias"), _
                                                                                    RowEtiquetado("NivelSaldo"), _
                                                                                    ExtraeCampo(RowEtiquetado("Nombre"), "", "dd/MM/yy"), _
                                                                                    3, RowEtiquetado("NDiseñoEtiqueta"))
                    Next
                End If
            End If
        Next
    End Sub
#End Region

#Region "Concretos"

#Region "Niveles de Saldo"

    ''' <summary>
    ''' After an edit in the balance-level grid, resolves what was typed into an article and fills
    ''' the row. Reference and name do a "starts with" lookup. Size and color do an exact lookup on
    ''' the article number held in the row Tag. The row is filled only when the lookup returns
    ''' NArticulo &gt; 0, so unmatched text stays as typed.
    ''' </summary>
    Private Sub dgNivelesSaldo_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgNivelesSaldo.CellEndEdit

        'Elimina el manejador de elemtos que oermite solo escribir números en la celda
        If Not EditingControlTexto Is Nothing Then
            ' Removing a handler that was never attached does nothing, so both numeric and text
            ' filters are detached whichever one the editing control had.
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
            RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlCar_TextChanged
        End If

        ' A fresh lookup object per edit, so no data from an earlier lookup leaks into this one.
        Dim DatosArticulo As New clsDatosArticulo

        Select Case dgNivelesSaldo.Columns(e.ColumnIndex).Name

            Case cNivelSaldo.Name
                ' In a late-bound comparison Nothing equals "", so an empty cell takes the Else
                ' branch.
                If dgNivelesSaldo.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' The level code goes into the cell Tag, while the article number lives in the
                    ' row Tag.
                    dgNivelesSaldo.Item(cNivelSaldo.Index, e.RowIndex).Tag = clsOrdenProduccion.ObtenerCodigoNivelSaldo(dgNivelesSaldo.Item(cNivelSaldo.Index, e.RowIndex).Value)
                Else
                    dgNivelesSaldo.Rows(e.RowIndex).Tag = "" ' Algo hay que meter, si no al guardar puede confundir (Borra las l´neas nuevas)
                End If

            Case cReferenciaNivelesSaldo.Name
                If dgNivelesSaldo.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    DatosArticulo.CargarDatosDesdeColumna(dgNivelesSaldo.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.EmpiezaPor)
                    ' The cell that was edited is passed along as the origin column.
                    If DatosArticulo.NArticulo > 0 Then AsignarDatosFilaConceptosNivelesSaldo(e.RowIndex, DatosArticulo, cReferenciaNivelesSaldo.Name)
                Else
                    dgNivelesSaldo.Rows(e.RowIndex).Tag = "" ' Algo hay que meter, si no al guardar puede confundir (Borra las l´neas nuevas)
                End If

            Case cArticuloNivelesSaldo.Name
                If dgNivelesSaldo.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Same as the reference case but matched on article name. An emptied name cell
                    ' leaves the row Tag untouched, unlike the reference case.
                    DatosArticulo.CargarDatosDesdeColumna(dgNivelesSaldo.Item(e.ColumnIndex, e.RowIndex).Value, clsDatosArticulo.ColumnasDatos.Nombre, clsDatosArticulo.TiposBusquedas.EmpiezaPor)
                    If DatosArticulo.NArticulo > 0 Then AsignarDatosFilaConceptosNivelesSaldo(e.RowIndex, DatosArticulo, cArticuloNivelesSaldo.Name)
                End If

            Case cTallaNivelesSaldo.Name
                If dgNivelesSaldo.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Uses the row Tag as the article number, so it depends on an earlier
                    ' reference or name lookup having stored it. The new size is combined with the
                    ' color currently in the row.
                    DatosArticulo.CargarDatosDesdeColumna(dgNivelesSaldo.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgNivelesSaldo.Item(e.ColumnIndex, e.RowIndex).Value, dgNivelesSaldo.Item(cColorNivelesSaldo.Name, e.RowIndex).Value)
                    If DatosArticulo.NArticulo > 0 Then AsignarDatosFilaConceptosNivelesSaldo(e.RowIndex, DatosArticulo, cTallaNivelesSaldo.Name)
                End If

            Case cColorNivelesSaldo.Name
                If dgNivelesSaldo.Item(e.ColumnIndex, e.RowIndex).Value <> "" Then
                    ' Mirrors the size case, with the row's current size and the newly typed
                    ' color.
                    DatosArticulo.CargarDatosDesdeColumna(dgNivelesSaldo.Rows(e.RowIndex).Tag, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgNivelesSaldo.Item(cTallaNivelesSaldo.Name, e.RowIndex).Value, dgNivelesSaldo.Item(e.ColumnIndex, e.RowIndex).Value)
                    If DatosArticulo.NArticulo > 0 Then AsignarDatosFilaConceptosNivelesSaldo(e.RowIndex, DatosArticulo, cColorNivelesSaldo.Name)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Adds a balance level chosen in dlgNivelesSaldo as a new grid row. It requires at least one
    ''' article in dgArticulos and rejects a level name already in the grid.
    ''' </summary>
    Private Sub btnAñadirNivelSaldo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirNivelSaldo.Click
        If dgArticulos.Rows.Count = 0 Then
            MsgBox("Atención: Debe añadir un artículo a la orden", MsgBoxStyle.Information)
        Else
            ' Commits any cell still being edited before the grid is scanned and a row is added.
            dgNivelesSaldo.EndEdit()

            Dim dialogo As New dlgNivelesSaldo

            dialogo.Origen = True 'Indica que el objeto que lanza es el detalle
            dialogo.Owner = Me
            dialogo.ShowDialog()

            ' Only an accepted dialog adds a row; cancelling leaves the grid unchanged.
            If dialogo.Ok = True Then
                For Each dgvRow As DataGridViewRow In dgNivelesSaldo.Rows
                    If dgvRow.Cells(cNivelSaldo.Name).Value = dialogo.Nombre Then 'NO DEBERIA HABERLOS, ME SIGO QUEDADNDO CON EL NOMBRE PORQUE ES DONDE AHORRARE ESPACIO POR EL LADO DEL CLIENTE
                        MsgBox("Atención: Ya se ha introducido este nivel de saldo", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                Next

                ' Rows.Add returns the index of the new row, which is used for the cells below.
                Dim NFila As Integer = dgNivelesSaldo.Rows.Add
                ' The level column is made read-only once a row is added, so names come only from
                ' the dialog and the duplicate check above stays meaningful.
                dgNivelesSaldo.Columns(cNivelSaldo.Name).ReadOnly = True
                dgNivelesSaldo.Rows(NFila).Cells(cNivelSaldo.Name).Value = dialogo.Nombre
                ' The level number is kept in the cell Tag, matching where CellEndEdit stores the
                ' level code.
                dgNivelesSaldo.Rows(NFila).Cells(cNivelSaldo.Name).Tag = dialogo.NNivel
                ValidarDatosFilaNivelesSaldo(NFila)

            End If
        End If
    End Sub

    ''' <summary>
    ''' Writes the looked-up article into a balance-level row and keeps size and color consistent
    ''' with existing combinations. Size and color are written only when the lookup was filtered on
    ''' them. If the resulting combination doesn't exist, the unfiltered one falls back to the
    ''' article's own value. For example, with a filtered size and an unfiltered color, a size and
    ''' color pair that doesn't exist makes the color cell take DatosArticulo.Color.
    ''' </summary>
    Private Sub AsignarDatosFilaConceptosNivelesSaldo(ByVal Fila As Integer, ByVal DatosArticulo As clsDatosArticulo, ByVal ColumnaOrigen As String)
        ' The article number in the row Tag is what later size and color edits look up.
        dgNivelesSaldo.Rows(Fila).Tag = DatosArticulo.NArticulo
        dgNivelesSaldo.Rows(Fila).Cells(cReferenciaNivelesSaldo.Name).Value = DatosArticulo.Referencia
        dgNivelesSaldo.Rows(Fila).Cells(cArticuloNivelesSaldo.Name).Value = DatosArticulo.Nombre

        If DatosArticulo.TallaFiltrada = True Then dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).Value = DatosArticulo.Talla
        If DatosArticulo.ColorFiltrado = True Then dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).Value = DatosArticulo.Color

        'Compruebo la combinacion 
        If clsDatosArticulo.ExisteCombinacion(DatosArticulo.NArticulo, dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).Value, dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).Value) = False Then
            If DatosArticulo.TallaFiltrada = False Then dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).Value = DatosArticulo.Talla
            If DatosArticulo.ColorFiltrado = False Then dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).Value = DatosArticulo.Color
        Else
            ' The combination exists but differs from the loaded data, so the article is reloaded
            ' with the exact size and color so that the tooltips below describe what the row
            ' shows.
            If dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).Value <> DatosArticulo.Talla Or dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).Value <> DatosArticulo.Color Then
                DatosArticulo.CargarDatosDesdeColumna(DatosArticulo.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).Value, dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).Value)
            End If
        End If

        ' Set after any reload, so the tooltips match the final cell values.
        dgNivelesSaldo.Rows(Fila).Cells(cReferenciaNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgNivelesSaldo.Rows(Fila).Cells(cArticuloNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgNivelesSaldo.Rows(Fila).Cells(cTallaNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionTallas
        dgNivelesSaldo.Rows(Fila).Cells(cColorNivelesSaldo.Name).ToolTipText = DatosArticulo.InformacionColores
    End Sub

#End Region

#End Region



    ''' <summary>
    ''' ProcesosProduccion.TipoProceso (the index of dlgProcesosProduccion's cbTipoProceso).
    ''' </summary>
    Private Enum TiposProceso As Integer
        ''' <summary>
        ''' The value saved as the process type: "INTERNO" gives 0, "EXTERNO" 1 and "REVISIÓN" 2 in
        ''' GuardarProcesos.
        ''' </summary>
        Interno = 0
        Externo = 1
        Revision = 2
    End Enum
End Class
