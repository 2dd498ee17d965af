' Assigns one classification value (family, subfamily, brand, season, category, quality, VAT type
' or technical-sheet template) to every article selected in dgArticulos. Each menu handler follows
' the same path: it requires a selection, opens dlgBuscador in the matching search mode, asks the
' user to confirm the chosen name, and then loops over the selected rows, running one
' parameterized UPDATE on Articulos for each row whose current code differs. The DataRowView
' behind a grid row is edited only when EjecutaSQL reports affected rows, so the grid shows a new
' value only where the database took the change. pbProgreso is shared by all the handlers, and
' each one resets and hides it at the end. Afterwards a handler either calls ActualizarTabla when
' cbAgrupar groups by the changed attribute, or calls dtArticulos.AcceptChanges.
Imports System.Data.SqlClient
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Windows.Forms

Partial Public Class frmGestionArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the family chosen in dlgBuscador on every selected article and clears its subfamily.
    ''' Nothing is written if the dialog is not closed with OK or if the confirmation is answered
    ''' No.
    ''' </summary>
    Private Sub miAsignarFamilia_Click(sender As System.Object, e As System.EventArgs) Handles miAsignarFamilia.Click

        ' DataGridView.SelectedRows holds only fully selected rows, so selecting single cells
        ' leads to the warning in the Else branch.
        If dgArticulos.SelectedRows.Count > 0 Then
            'Abre el buscador para la selección del nuevo valor
            Dim Buscador As New dlgBuscador
            ' The search mode decides which list dlgBuscador offers; its Codigo and Nombre are
            ' read only after ShowDialog returns OK.
            Buscador.TipoBuscador = dlgBuscador.Buscadores.Familias
            Buscador.Owner = Me
            If Buscador.ShowDialog = Windows.Forms.DialogResult.OK Then

                'Pide confirmación
                If MsgBox("¿Está seguro de asignar la familia '" & Buscador.Nombre & "' a los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


                    'Ejecuta al asignación
                    pbProgreso.Value = 0
                    ' The maximum equals the number of selected rows, and the loop adds one step
                    ' for every row, skipped or not, so the bar ends exactly full. For example, 40
                    ' selected rows with 12 already in the chosen family still give 40 steps and
                    ' 28 UPDATEs.
                    pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                    pbProgreso.Visible = True
                    ' The updates run on the UI thread, so DoEvents lets the bar be painted before
                    ' the loop starts.
                    Application.DoEvents()


                    ' Each pass updates one article by its NArticulo, so the rows are independent
                    ' and the result does not depend on the order of SelectedRows.
                    For Each Fila As DataGridViewRow In dgArticulos.SelectedRows
                        ' The cast to DataRowView requires the grid to be bound to a DataView or
                        ' DataTable; writing through FilaDV.Row changes the bound data, and the
                        ' grid then shows it. The next comparison skips an article already in the
                        ' chosen family, for example family 7 when code 7 was chosen, so its
                        ' FechaModificacion is not touched.
                        Dim FilaDV As DataRowView = CType(Fila.DataBoundItem, DataRowView)

                        '   Sólo actualiza si el contenido es distinto
                        If CInt(ExtraeCampo(FilaDV("NFamilia"), 0, "dd/MM/yy")) <> CInt(Buscador.Codigo) Then

                            '   Actualiza la BD
                            Dim Parametros As SqlParameter() = {New SqlParameter("@Codigo", Buscador.Codigo), New SqlParameter("@NArticulo", CStr(FilaDV("NArticulo")))}
                            ' Changing the family also clears the subfamily in the database,
                            ' because the subfamily search is scoped to a family and the old
                            ' subfamily would no longer belong to the new one. The grid row's
                            ' subfamily is cleared as well, so it matches the database.
                            Dim sql As String = "UPDATE Articulos SET NFamilia=@Codigo, NSubfamilia=Null, FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo=@NArticulo"
                            ' The Integer from EjecutaSQL is taken as the count of affected rows;
                            ' when it is 0, the grid row keeps its old values.
                            Dim Filas As Integer = EjecutaSQL(sql, True, Parametros, Nothing)
                            If Filas > 0 Then
                                ' The family and the subfamily are both set only after a
                                ' successful UPDATE, so the bound row matches what the UPDATE
                                ' wrote.
                                FilaDV.Row("NFamilia") = CInt(Buscador.Codigo)
                                ' A DataRow stores an empty column as DBNull.Value, not Nothing.
                                FilaDV.Row("NSubfamilia") = DBNull.Value
                            End If

                        End If


                        '   Actualiza la barra de progreso
                        pbProgreso.Value += 1
                        ' Processing pending messages lets the incremented bar be painted while a
                        ' long selection is being handled.
                        Application.DoEvents()
                    Next


                    '// Si el criterio de agrupación es -Familias- debe actualizar la tabla de datos
                    If cbAgrupar.SelectedIndex = 0 Then
                        ' When the rows are grouped by family, edited articles would stay under
                        ' their old group until ActualizarTabla runs. With other groupings the
                        ' edited rows already show the new family.
                        ActualizarTabla()
                    End If

                    'Muestra mensaje de confirmación
                    pbProgreso.Value = 0
                    ' The bar is hidden before the final message box so it does not stay visible
                    ' behind it.
                    pbProgreso.Visible = False
                    MsgBox("Operación Realizada", MsgBoxStyle.Information)
                End If
            End If
        Else
            ' Reached only when no whole row is selected; no dialog is opened and nothing is
            ' written.
            MsgBox("Seleccione uno o mas artículos para asignarles una familia", MsgBoxStyle.Exclamation)
        End If
    End Sub
    ''' <summary>
    ''' Sets the subfamily chosen in dlgBuscador on every selected article, leaving its family as it
    ''' is.
    ''' </summary>
    Private Sub miAsignarSubfamilia_Click(sender As System.Object, e As System.EventArgs) Handles miAsignarSubfamilia.Click

        If dgArticulos.SelectedRows.Count > 0 Then
            'Abre el buscador para la selección del nuevo valor
            Dim Buscador As New dlgBuscador
            Buscador.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
            ' CodigoActual is passed as the family, so the search offers subfamilies for that
            ' family. The chosen code is then written to every selected article without checking
            ' that article's own family.
            Buscador.NFamilia = CodigoActual
            Buscador.Owner = Me
            If Buscador.ShowDialog = Windows.Forms.DialogResult.OK Then

                'Pide confirmación
                If MsgBox("¿Está seguro de asignar la subfamilia '" & Buscador.Nombre & "' a los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


                    'Ejecuta al asignación
                    pbProgreso.Value = 0
                    ' As in the other handlers, one step is counted for each selected row,
                    ' including rows skipped because they already have the code.
                    pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                    pbProgreso.Visible = True
                    Application.DoEvents()


                    For Each Fila As DataGridViewRow In dgArticulos.SelectedRows
                        Dim FilaDV As DataRowView = CType(Fila.DataBoundItem, DataRowView)

                        '   Sólo actualiza si el contenido es distinto
                        If CInt(ExtraeCampo(FilaDV("NSubfamilia"), 0, "dd/MM/yy")) <> CInt(Buscador.Codigo) Then

                            '   Actualiza la BD
                            Dim Parametros As SqlParameter() = {New SqlParameter("@Codigo", Buscador.Codigo), New SqlParameter("@NArticulo", CStr(FilaDV("NArticulo")))}
                            ' Only NSubfamilia and the modification date change; FechaModificacion
                            ' is formatted by SqlFecha from the current time of each row's pass.
                            Dim sql As String = "UPDATE Articulos SET NSubfamilia=@Codigo, FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo=@NArticulo"
                            Dim Filas As Integer = EjecutaSQL(sql, True, Parametros, Nothing)
                            If Filas > 0 Then
                                ' The grid row gets the new subfamily only when the database
                                ' reported the change.
                                FilaDV.Row("NSubfamilia") = CInt(Buscador.Codigo)
                            End If

                        End If


                        '   Actualiza la barra de progreso
                        pbProgreso.Value += 1
                        Application.DoEvents()
                    Next


                    '// Si el criterio de agrupación es -Familias- debe actualizar la tabla de datos
                    If cbAgrupar.SelectedIndex = 0 Then
                        ' This handler refreshes on index 0, the same grouping index the family
                        ' handler uses.
                        ActualizarTabla()
                    End If

                    'Muestra mensaje de confirmación
                    pbProgreso.Value = 0
                    pbProgreso.Visible = False
                    ' The message is shown even when every selected row was skipped because it
                    ' already had the code.
                    MsgBox("Operación Realizada", MsgBoxStyle.Information)
                End If
            End If
        Else
            MsgBox("Seleccione uno o mas artículos para asignarles una subfamilia", MsgBoxStyle.Exclamation)
        End If
    End Sub
    ''' <summary>
    ''' Sets the brand chosen in dlgBuscador on every selected article whose NMarca differs from it.
    ''' </summary>
    Private Sub miAsignarMarca_Click(sender As System.Object, e As System.EventArgs) Handles miAsignarMarca.Click

        If dgArticulos.SelectedRows.Count > 0 Then
            'Abre el buscador para la selección del nuevo valor
            Dim Buscador As New dlgBuscador
            Buscador.TipoBuscador = dlgBuscador.Buscadores.Marcas
            Buscador.Owner = Me
            If Buscador.ShowDialog = Windows.Forms.DialogResult.OK Then

                'Pide confirmación
                If MsgBox("¿Está seguro de asignar la marca '" & Buscador.Nombre & "' a los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


                    'Ejecuta al asignación
                    pbProgreso.Value = 0
                    ' The step count is taken before the loop, while the selection cannot have
                    ' changed yet.
                    pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                    pbProgreso.Visible = True
                    Application.DoEvents()


                    For Each Fila As DataGridViewRow In dgArticulos.SelectedRows
                        Dim FilaDV As DataRowView = CType(Fila.DataBoundItem, DataRowView)

                        '   Sólo actualiza si el contenido es distinto
                        If CInt(ExtraeCampo(FilaDV("NMarca"), 0, "dd/MM/yy")) <> CInt(Buscador.Codigo) Then

                            '   Actualiza la BD
                            Dim Parametros As SqlParameter() = {New SqlParameter("@Codigo", Buscador.Codigo), New SqlParameter("@NArticulo", CStr(FilaDV("NArticulo")))}
                            ' The code and the article number are sent as parameters; only the
                            ' date is built into the SQL text through SqlFecha.
                            Dim sql As String = "UPDATE Articulos SET NMarca=@Codigo, FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo=@NArticulo"
                            Dim Filas As Integer = EjecutaSQL(sql, True, Parametros, Nothing)
                            If Filas > 0 Then
                                ' The bound row is changed only after a successful UPDATE, which
                                ' keeps the grid and the table in step.
                                FilaDV.Row("NMarca") = CInt(Buscador.Codigo)
                            End If

                        End If


                        '   Actualiza la barra de progreso
                        pbProgreso.Value += 1
                        Application.DoEvents()
                    Next


                    '// Según el criterio de agrupación debe actualizar la tabla de datos
                    If cbAgrupar.SelectedIndex = 1 Then
                        ' This handler refreshes only for index 1, while family changes use 0,
                        ' season 2, category 3 and quality 4. If the user is grouped by season and
                        ' assigns a brand, no refresh happens, because the edited rows already
                        ' show the new brand.
                        ActualizarTabla()
                    End If

                    'Muestra mensaje de confirmación
                    pbProgreso.Value = 0
                    pbProgreso.Visible = False
                    MsgBox("Operación Realizada", MsgBoxStyle.Information)
                End If
            End If
        Else
            MsgBox("Seleccione uno o mas artículos para asignarles una marca", MsgBoxStyle.Exclamation)
        End If
    End Sub
    ''' <summary>
    ''' Sets the season chosen in dlgBuscador on every selected article whose NTemporada differs
    ''' from it.
    ''' </summary>
    Private Sub miAsignarTemporada_Click(sender As System.Object, e As System.EventArgs) Handles miAsignarTemporada.Click

        If dgArticulos.SelectedRows.Count > 0 Then
            'Abre el buscador para la selección del nuevo valor
            Dim Buscador As New dlgBuscador
            Buscador.TipoBuscador = dlgBuscador.Buscadores.Temporadas
            Buscador.Owner = Me
            If Buscador.ShowDialog = Windows.Forms.DialogResult.OK Then

                'Pide confirmación
                If MsgBox("¿Está seguro de asignar la temporada '" & Buscador.Nombre & "' a los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


                    'Ejecuta al asignación
                    pbProgreso.Value = 0
                    ' The bar counts every selected row once, so its final value equals the number
                    ' of selected rows.
                    pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                    pbProgreso.Visible = True
                    Application.DoEvents()


                    For Each Fila As DataGridViewRow In dgArticulos.SelectedRows
                        Dim FilaDV As DataRowView = CType(Fila.DataBoundItem, DataRowView)

                        '   Sólo actualiza si el contenido es distinto
                        If CInt(ExtraeCampo(FilaDV("NTemporada"), 0, "dd/MM/yy")) <> CInt(Buscador.Codigo) Then

                            '   Actualiza la BD
                            Dim Parametros As SqlParameter() = {New SqlParameter("@Codigo", Buscador.Codigo), New SqlParameter("@NArticulo", CStr(FilaDV("NArticulo")))}
                            ' NTemporada and FechaModificacion are the only columns written for
                            ' each changed article.
                            Dim sql As String = "UPDATE Articulos SET NTemporada=@Codigo, FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo=@NArticulo"
                            Dim Filas As Integer = EjecutaSQL(sql, True, Parametros, Nothing)
                            If Filas > 0 Then
                                ' The bound row is updated only when the UPDATE reports at least
                                ' one affected row.
                                FilaDV.Row("NTemporada") = CInt(Buscador.Codigo)
                            End If

                        End If


                        '   Actualiza la barra de progreso
                        pbProgreso.Value += 1
                        Application.DoEvents()
                    Next


                    '// Según el criterio de agrupación debe actualizar la tabla de datos
                    If cbAgrupar.SelectedIndex = 2 Then
                        ' The table is rebuilt only when the grid is grouped by the attribute this
                        ' handler changes, index 2.
                        ActualizarTabla()
                    End If

                    'Muestra mensaje de confirmación
                    pbProgreso.Value = 0
                    ' pbProgreso is shared with the other handlers, so it is reset to 0 here,
                    ' ready for the next run.
                    pbProgreso.Visible = False
                    MsgBox("Operación Realizada", MsgBoxStyle.Information)
                End If
            End If
        Else
            MsgBox("Seleccione uno o mas artículos para asignarles una temporada", MsgBoxStyle.Exclamation)
        End If
    End Sub
    ''' <summary>
    ''' Sets the category chosen in dlgBuscador on every selected article whose NCategoria differs
    ''' from it.
    ''' </summary>
    Private Sub miAsignarCategoria_Click(sender As System.Object, e As System.EventArgs) Handles miAsignarCategoria.Click

        If dgArticulos.SelectedRows.Count > 0 Then
            'Abre el buscador para la selección del nuevo valor
            Dim Buscador As New dlgBuscador
            Buscador.TipoBuscador = dlgBuscador.Buscadores.Categorias
            ' When ModuloComun.CategoriaComoNivel3 is set, Codigo2Actual is passed to the search
            ' as the subfamily. Otherwise no subfamily is given to dlgBuscador.
            If ModuloComun.CategoriaComoNivel3 Then
                Buscador.NSubfamilia = Codigo2Actual
            End If
            Buscador.Owner = Me
            If Buscador.ShowDialog = Windows.Forms.DialogResult.OK Then

                'Pide confirmación
                If MsgBox("¿Está seguro de asignar la categoria '" & Buscador.Nombre & "' a los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


                    'Ejecuta al asignación
                    pbProgreso.Value = 0
                    ' The maximum matches the loop's step count, one per selected row.
                    pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                    pbProgreso.Visible = True
                    Application.DoEvents()


                    For Each Fila As DataGridViewRow In dgArticulos.SelectedRows
                        Dim FilaDV As DataRowView = CType(Fila.DataBoundItem, DataRowView)

                        '   Sólo actualiza si el contenido es distinto
                        If CInt(ExtraeCampo(FilaDV("NCategoria"), 0, "dd/MM/yy")) <> CInt(Buscador.Codigo) Then

                            '   Actualiza la BD
                            Dim Parametros As SqlParameter() = {New SqlParameter("@Codigo", Buscador.Codigo), New SqlParameter("@NArticulo", CStr(FilaDV("NArticulo")))}
                            ' Only NCategoria and the modification date are written; the family
                            ' and the subfamily stay unchanged.
                            Dim sql As String = "UPDATE Articulos SET NCategoria=@Codigo, FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo=@NArticulo"
                            Dim Filas As Integer = EjecutaSQL(sql, True, Parametros, Nothing)
                            If Filas > 0 Then
                                ' The grid row mirrors the database only after a successful
                                ' UPDATE.
                                FilaDV.Row("NCategoria") = CInt(Buscador.Codigo)
                            End If

                        End If


                        '   Actualiza la barra de progreso
                        pbProgreso.Value += 1
                        Application.DoEvents()
                    Next


                    '// Según el criterio de agrupación debe actualizar la tabla de datos
                    If cbAgrupar.SelectedIndex = 3 Then
                        ' Index 3 is the grouping this handler refreshes; other groupings keep the
                        ' current layout.
                        ActualizarTabla()
                    End If

                    'Muestra mensaje de confirmación
                    pbProgreso.Value = 0
                    pbProgreso.Visible = False
                    MsgBox("Operación Realizada", MsgBoxStyle.Information)
                End If
            End If
        Else
            MsgBox("Seleccione uno o mas artículos para asignarles una categoria", MsgBoxStyle.Exclamation)
        End If
    End Sub
    ''' <summary>
    ''' Sets the quality chosen in dlgBuscador on every selected article whose NCalidad differs from
    ''' it.
    ''' </summary>
    Private Sub miAsignarCalidad_Click(sender As System.Object, e As System.EventArgs) Handles miAsignarCalidad.Click

        If dgArticulos.SelectedRows.Count > 0 Then
            'Abre el buscador para la selección del nuevo valor
            Dim Buscador As New dlgBuscador
            Buscador.TipoBuscador = dlgBuscador.Buscadores.Calidades
            Buscador.Owner = Me
            If Buscador.ShowDialog = Windows.Forms.DialogResult.OK Then

                'Pide confirmación
                If MsgBox("¿Está seguro de asignar la calidad '" & Buscador.Nombre & "' a los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


                    'Ejecuta al asignación
                    pbProgreso.Value = 0
                    ' Skipped rows still advance the bar, so it reaches its maximum after the last
                    ' selected row.
                    pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                    pbProgreso.Visible = True
                    Application.DoEvents()


                    For Each Fila As DataGridViewRow In dgArticulos.SelectedRows
                        Dim FilaDV As DataRowView = CType(Fila.DataBoundItem, DataRowView)

                        '   Sólo actualiza si el contenido es distinto
                        If CInt(ExtraeCampo(FilaDV("NCalidad"), 0, "dd/MM/yy")) <> CInt(Buscador.Codigo) Then

                            '   Actualiza la BD
                            Dim Parametros As SqlParameter() = {New SqlParameter("@Codigo", Buscador.Codigo), New SqlParameter("@NArticulo", CStr(FilaDV("NArticulo")))}
                            ' Each article gets its own UPDATE and modification date, so an
                            ' article updated late in a long loop gets a later timestamp.
                            Dim sql As String = "UPDATE Articulos SET NCalidad=@Codigo, FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo=@NArticulo"
                            Dim Filas As Integer = EjecutaSQL(sql, True, Parametros, Nothing)
                            If Filas > 0 Then
                                ' The bound row is changed only when the database reports the
                                ' change.
                                FilaDV.Row("NCalidad") = CInt(Buscador.Codigo)
                            End If

                        End If


                        '   Actualiza la barra de progreso
                        pbProgreso.Value += 1
                        Application.DoEvents()
                    Next


                    '// Según el criterio de agrupación debe actualizar la tabla de datos
                    If cbAgrupar.SelectedIndex = 4 Then
                        ' ActualizarTabla runs only for grouping index 4; otherwise the edited
                        ' rows are left in place.
                        ActualizarTabla()
                    End If

                    'Muestra mensaje de confirmación
                    pbProgreso.Value = 0
                    pbProgreso.Visible = False
                    MsgBox("Operación Realizada", MsgBoxStyle.Information)
                End If
            End If
        Else
            MsgBox("Seleccione uno o mas artículos para asignarles una calidad", MsgBoxStyle.Exclamation)
        End If
    End Sub
    ''' <summary>
    ''' Sets the VAT type chosen in dlgBuscador on the selected articles and also copies its display
    ''' name into the grid.
    ''' </summary>
    Private Sub miAsignarTipoIva_Click(sender As System.Object, e As System.EventArgs) Handles miAsignarTipoIva.Click

        If dgArticulos.SelectedRows.Count > 0 Then
            'Abre el buscador para la selección del nuevo valor
            Dim Buscador As New dlgBuscador
            ' Unlike the category search, this search is given no family or subfamily, so the
            ' dialog gets only the search mode.
            Buscador.TipoBuscador = dlgBuscador.Buscadores.TiposIva
            Buscador.Owner = Me
            If Buscador.ShowDialog = Windows.Forms.DialogResult.OK Then

                'Pide confirmación
                If MsgBox("¿Está seguro de asignar el tipo de iva '" & Buscador.Nombre & "' a los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


                    'Ejecuta al asignación
                    pbProgreso.Value = 0
                    ' One step is counted for each selected row, so the bar ends full even when
                    ' some rows already have this VAT type.
                    pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                    pbProgreso.Visible = True
                    Application.DoEvents()


                    For Each Fila As DataGridViewRow In dgArticulos.SelectedRows
                        Dim FilaDV As DataRowView = CType(Fila.DataBoundItem, DataRowView)

                        '   Sólo actualiza si el contenido es distinto
                        If CInt(ExtraeCampo(FilaDV("NIVA"), 0, "dd/MM/yy")) <> Buscador.Codigo Then

                            '   Actualiza la BD
                            Dim Parametros As SqlParameter() = {New SqlParameter("@Codigo", Buscador.Codigo), New SqlParameter("@NArticulo", CStr(FilaDV("NArticulo")))}
                            ' Only NIVA and the modification date are written; TipoIVA is set on
                            ' the grid row but not in this UPDATE.
                            Dim sql As String = "UPDATE Articulos SET NIVA=@Codigo, FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo=@NArticulo"
                            Dim Filas As Integer = EjecutaSQL(sql, True, Parametros, Nothing)
                            If Filas > 0 Then
                                ' Buscador.Codigo is stored here without CInt, while TipoIVA
                                ' receives Buscador.Nombre, so the description column shown in the
                                ' grid matches the new code without a reload.
                                FilaDV.Row("NIVA") = Buscador.Codigo
                                FilaDV.Row("TipoIVA") = Buscador.Nombre
                            End If

                        End If


                        '   Actualiza la barra de progreso
                        pbProgreso.Value += 1
                        Application.DoEvents()
                    Next

                    ' Instead of calling ActualizarTabla, this handler calls AcceptChanges, which
                    ' sets pending row states in dtArticulos to Unchanged. The values it accepts
                    ' were already written by EjecutaSQL.
                    dtArticulos.AcceptChanges()

                    'Muestra mensaje de confirmación
                    pbProgreso.Value = 0
                    pbProgreso.Visible = False
                    ' The bar is hidden before the confirmation, as in the other handlers.
                    MsgBox("Operación Realizada", MsgBoxStyle.Information)
                End If
            End If
        Else
            MsgBox("Seleccione uno o mas artículos para asignarles un tipo de iva", MsgBoxStyle.Exclamation)
        End If
    End Sub
    ''' <summary>
    ''' Sets the technical-sheet template chosen in dlgBuscador on the selected articles. For each
    ''' article that changes, it first deletes that article's rows in
    ''' CaracteristicasArticulosCompraVenta, then sets NPlantilla and FichaUnica.
    ''' </summary>
    Private Sub miAsignarFichaTecnica_Click(sender As System.Object, e As System.EventArgs) Handles miAsignarFichaTecnica.Click

        If dgArticulos.SelectedRows.Count > 0 Then
            'Abre el buscador para la selección del nuevo valor
            Dim Buscador As New dlgBuscador
            ' The search mode selects templates, and no family or subfamily filter is passed.
            Buscador.TipoBuscador = dlgBuscador.Buscadores.PlantillasFichasTecnicas
            Buscador.Owner = Me
            If Buscador.ShowDialog = Windows.Forms.DialogResult.OK Then

                'Pide confirmación
                If MsgBox("¿Está seguro de asignar la ficha técnica '" & Buscador.Nombre & "' a los artículos seleccionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then


                    'Ejecuta al asignación
                    pbProgreso.Value = 0
                    ' The progress maximum counts every selected row, including rows that keep
                    ' their template.
                    pbProgreso.Maximum = dgArticulos.SelectedRows.Count
                    pbProgreso.Visible = True
                    Application.DoEvents()


                    For Each Fila As DataGridViewRow In dgArticulos.SelectedRows
                        ' The comparison that follows does not wrap the ExtraeCampo result in
                        ' CInt, so VB converts the values when it compares them with the Integer
                        ' code.
                        Dim FilaDV As DataRowView = CType(Fila.DataBoundItem, DataRowView)

                        '   Sólo actualiza si el contenido es distinto
                        If ExtraeCampo(FilaDV("NPlantilla"), 0, "dd/MM/yy") <> CInt(Buscador.Codigo) Then

                            '   Actualiza la BD
                            Dim ParametrosBorrado As SqlParameter() = {New SqlParameter("@NArticulo", CStr(FilaDV("NArticulo")))}
                            ' Every row of CaracteristicasArticulosCompraVenta for the article is
                            ' deleted before the template changes. The delete's result is not
                            ' checked, and it runs whether or not the following UPDATE affects a
                            ' row.
                            EjecutaSQL("Delete from CaracteristicasArticulosCompraVenta where nArticulo=@NArticulo", True, ParametrosBorrado, Nothing)
                            Dim Parametros As SqlParameter() = {New SqlParameter("@Codigo", Buscador.Codigo), New SqlParameter("@NArticulo", CStr(FilaDV("NArticulo")))}
                            ' Besides NPlantilla and the modification date, FichaUnica is set to
                            ' '1' for each article that changes.
                            Dim sql As String = "UPDATE Articulos SET NPlantilla=@Codigo,FichaUnica='1', FechaModificacion='" & SqlFecha(Now, True) & "' WHERE NArticulo=@NArticulo"
                            Dim Filas As Integer = EjecutaSQL(sql, True, Parametros, Nothing)
                            ' The grid columns change only when the UPDATE reports affected rows;
                            ' the delete above has already run either way.
                            If Filas > 0 Then
                                FilaDV.Row("NPlantilla") = CInt(Buscador.Codigo)
                                ' The grid receives the template name with the code, so the grid
                                ' shows the new template without a reload.
                                FilaDV.Row("PlantillaFichaTecnica") = Buscador.Nombre
                            End If

                        End If

                        '   Actualiza la barra de progreso
                        pbProgreso.Value += 1
                        Application.DoEvents()

                    Next

                    ' As in the VAT handler, AcceptChanges replaces ActualizarTabla and marks the
                    ' rows edited in the loop as Unchanged.
                    dtArticulos.AcceptChanges()

                    pbProgreso.Value = 0
                    pbProgreso.Visible = False
                    MsgBox("Operación Realizada", MsgBoxStyle.Information)
                End If
            End If
        Else
            ' Shown when no whole row is selected; no delete or update is run.
            MsgBox("Seleccione uno o mas artículos para asignarles una ficha técnica", MsgBoxStyle.Exclamation)
        End If

    End Sub

End Class
