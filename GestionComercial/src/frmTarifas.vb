' Lets the user pick an active price list, load its article prices into a grid, bulk-edit new sale
' prices, offer prices and the offer flag, and then save, print, add or remove entries.
' GeneraTabla builds a filtered query from the filter checkboxes and binds the result,
' dtArticulos, to TablaTarifas. The bulk-edit buttons only change grid cells, which reach
' dtArticulos through data binding. btnRegularizar_Click reads dtArticulos and sends the updates
' inside one transaction, committing only if every statement succeeded, then reloads. Articles
' flagged PreciosUnicos show as one row with blank size and colour, and any write keyed on that
' row affects all of the article's entries in the tariff.
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Public Class frmTarifas
    ''' <summary>
    ''' Holds the last GeneraTabla result and is the grid's data source. GeneraTabla replaces it
    ''' with a new instance on each reload, so other code must read it through this field rather
    ''' than keep its own reference.
    ''' </summary>
    Public dtArticulos As New DataTable
    ''' <summary>
    ''' Text box of the cell being edited in one of the two new-price columns. It is kept so
    ''' CellEndEdit can detach the TextChanged handler that EditingControlShowing attached.
    ''' </summary>
    Dim EditingControlNum As DataGridViewTextBoxEditingControl

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnRegularizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegularizar.Click
        Dim Tarifa As Integer
        Dim Consulta As String
        Dim trans As SqlClient.SqlTransaction
        Dim FlError As String
        ' Index 0 is the "< Seleccionar >" row that CargarComboTarifas inserts, so it counts as no
        ' tariff chosen.
        If cbTarifa.SelectedIndex <= 0 Then Exit Sub
        If TablaTarifas.Rows.Count <= 0 Then Exit Sub
        Tarifa = cbTarifa.SelectedValue
        ' EndEdit and ValidateChildren push a cell still being typed into its bound DataRow before
        ' dtArticulos is read. Without them, the last edited value would not be saved.
        TablaTarifas.EndEdit()
        ValidateChildren()
        If MsgBox("Se van a guardar los nuevos precios para la tarifa " & cbTarifa.Text & ",¿Desea Continuar?", vbYesNo) = MsgBoxResult.Yes Then
            ' The connection is opened here and closed on each exit path below: after the commit,
            ' on an error text, and in the Catch.
            Conexion.Open()
            FlError = ""
            ' Every statement in the loop and the final Commit go through trans, so all price and
            ' date updates are committed together or not at all.
            IniciaTransaccion(Conexion, trans)
            Try

                TablaTarifas.Enabled = False
                ' The bar advances once for each row that is not deleted.
                BarraP.Maximum = TablaTarifas.Rows.Count
                BarraP.Value = 0
                Dim i As Integer = 0
                ' FlError keeps the first error text returned. Once it is set, each later query is
                ' skipped, and the loop only advances the progress bar until the end.
                For Each FilaTarifas As DataRow In dtArticulos.Rows
                    ' Reading fields of a row marked Deleted throws. Rows removed through
                    ' btnEliminarTarifa_Click end up in this state because the grid is bound to
                    ' the table.
                    If FilaTarifas.RowState = DataRowState.Deleted Then Continue For
                    ' A PreciosUnicos row has no size or colour key, so its update matches every
                    ' TarifasArticulos entry of the article in this tariff. For example, an
                    ' article with three size/colour entries shows as one grid row, and one UPDATE
                    ' sets all three.
                    If CBool(FilaTarifas.Item("PreciosUnicos")) Then
                        If FlError = "" Then
                            ' Str always uses a period as the decimal separator, whatever the
                            ' culture, so a grid value of 12,5 is sent as " 12.5".
                            Consulta = "UPDATE TarifasArticulos SET Precio='" & Str(ExtraeCampo(FilaTarifas.Item("NuevoPrecio"), 0)) & "', " & _
                            "PrecioOferta='" & Str(ExtraeCampo(FilaTarifas.Item("NuevoPrecioOferta"), 0)) & "', " & _
                            "OfertaActiva='" & SqlBooleano(ExtraeCampo(FilaTarifas.Item("OfertaActiva"), False)) & "' " & _
                            "WHERE NArticulo='" & ExtraeCampo(FilaTarifas.Item("NArticulo"), 0) & "' AND NTarifa='" & Tarifa & "'"
                            FlError = EjecutaSQLTransaccion(Consulta, trans)
                        End If
                        If FlError = "" Then
                            ' The article's modification date is stamped inside the same
                            ' transaction, so it only changes if the price writes are committed.
                            Consulta = "UPDATE Articulos set FechaModificacion='" & SqlFecha(Now, True) & "' Where NArticulo='" & ExtraeCampo(FilaTarifas.Item("NArticulo"), 0) & "'"
                            FlError = EjecutaSQLTransaccion(Consulta, trans)
                        End If
                    Else
                        If FlError = "" Then
                            ' Per-combination rows match on Talla and Color through
                            ' ISNULL(...,''), so entries stored with NULL match the blank values
                            ' loaded for them. Quotes are doubled so sizes or colours that contain
                            ' an apostrophe still form a valid literal.
                            FlError = EjecutaSQLTransaccion("UPDATE TarifasArticulos SET Precio='" & Str(ExtraeCampo(FilaTarifas.Item("NuevoPrecio"), 0)) & "', " & _
                            "PrecioOferta='" & Str(ExtraeCampo(FilaTarifas.Item("NuevoPrecioOferta"), 0)) & "', " & _
                            "OfertaActiva='" & SqlBooleano(ExtraeCampo(FilaTarifas.Item("OfertaActiva"), False)) & "' " & _
                            "WHERE NArticulo='" & ExtraeCampo(FilaTarifas.Item("NArticulo"), 0) & "' AND " & _
                            "ISNULL(Talla,'')='" & Replace(CStr(ExtraeCampo(FilaTarifas.Item("Talla"), "")), "'", "''") & _
                            "' AND ISNULL(Color,'')='" & Replace(CStr(ExtraeCampo(FilaTarifas.Item("Color"), "")), "'", "''") & "' AND NTarifa='" & Tarifa & "'", trans)
                        End If
                        If FlError = "" Then
                            Consulta = "UPDATE Articulos set FechaModificacion='" & SqlFecha(Now, True) & "' Where NArticulo='" & ExtraeCampo(FilaTarifas.Item("NArticulo"), 0) & "'"
                            FlError = EjecutaSQLTransaccion(Consulta, trans)
                        End If
                    End If
                    ' DoEvents every 20 rows lets the progress bar repaint without pumping
                    ' messages on every row. The grid is disabled so it cannot be edited
                    ' meanwhile.
                    BarraP.Value += 1
                    If BarraP.Value Mod 20 = 0 Then Application.DoEvents()
                Next
                If FlError = "" Then
                    ' After the commit, GeneraTabla reloads the grid, so the current-price columns
                    ' show the saved values and the new-price columns start equal to them again.
                    trans.Commit()
                    Conexion.Close()
                    MsgBox("Tarifas guardadas correctamente.", MsgBoxStyle.Information)
                    TablaTarifas.Enabled = True
                    BarraP.Value = 0
                    GeneraTabla()
                Else
                    ' The commit is skipped on this path, and the message reports the first error
                    ' text collected in the loop.
                    Conexion.Close()
                    TablaTarifas.Enabled = True
                    MsgBox("Error guardando la tarifa. No se ha realizado ningún cambio en la base de datos" & vbCrLf & "Detalle del error: " & FlError, MsgBoxStyle.Information)
                End If
            Catch ex As Exception
                ' Any exception, including one thrown by Commit, ends here with the same message
                ' as the error-text path.
                Conexion.Close()
                TablaTarifas.Enabled = True
                MsgBox("Error guardando la tarifa. No se ha realizado ningún cambio en la base de datos" & vbCrLf & "Detalle del error: " & ex.Message, MsgBoxStyle.Information)
            End Try
        End If
    End Sub

    Private Sub frmTarifas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With automatic columns off, only the designer columns are shown. Query fields such as
        ' NArticulo or PreciosUnicos stay in the table but not on screen.
        TablaTarifas.AutoGenerateColumns = False
        ' When moduloSinTallaColor is set, the size and colour columns are hidden, and
        ' btnImprimir_Click picks the report layout without them.
        If moduloSinTallaColor Then
            TablaTarifas.Columns(cColor.Name).Visible = False
            TablaTarifas.Columns(cTalla.Name).Visible = False
        End If
        ' Cost uses the purchase decimal format and every sale-side price uses the sale format.
        ' The same sale format is reused when printing.
        cPrecioCoste.DefaultCellStyle.Format = Aplicacion.Decimales.DecimCompra
        cPrecioActual.DefaultCellStyle.Format = Aplicacion.Decimales.DecimVenta
        cPrecioNuevo.DefaultCellStyle.Format = Aplicacion.Decimales.DecimVenta
        cPrecioOferta.DefaultCellStyle.Format = Aplicacion.Decimales.DecimVenta
        cPrecioOfertaNuevo.DefaultCellStyle.Format = Aplicacion.Decimales.DecimVenta
        CargarComboTarifas()
    End Sub

    ''' <summary>
    ''' Fills the tariff combo with non-deactivated tariffs, default ones first and then by
    ''' reference. Each entry shows as "Referencia - Nombre".
    ''' </summary>
    Private Sub CargarComboTarifas()
        Dim dtTarifas As New DataTable
        ConsultaSQL("SELECT Ntarifa, Referencia + ' - ' + Nombre as Nombre FROM Tarifas WHERE ISNULL(Desactivada,'0')='0' ORDER BY Defecto DESC, Referencia", dtTarifas)
        Dim dr As DataRow
        dr = dtTarifas.NewRow
        ' The placeholder row has NTarifa 0 at index 0. This is why the other handlers treat
        ' SelectedIndex <= 0 or SelectedValue <= 0 as no tariff selected.
        dr("NTarifa") = 0
        dr("Nombre") = "< Seleccionar >"
        dtTarifas.Rows.InsertAt(dr, 0)
        ' ValueMember and DisplayMember are set before DataSource, so the combo binds once with
        ' the right columns.
        cbTarifa.ValueMember = "NTarifa"
        cbTarifa.DisplayMember = "Nombre"
        cbTarifa.DataSource = dtTarifas
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        GeneraTabla()
    End Sub

    Private Sub GeneraTabla()
        ' SelectedValue is NTarifa, so the "< Seleccionar >" row (value 0) stops the load here.
        If cbTarifa.SelectedValue <= 0 Then
            MsgBox("Seleccione una tarifa a filtrar.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim Nota As String = ""
        ' Each filter adds an AND condition only when its box is checked and its reference label
        ' or text is not empty. Otherwise it adds nothing.
        If ckArticulo.Checked Then
            ' The typed text is used as a LIKE pattern. Without wildcards it behaves as an exact
            ' reference match, and a % typed by the user widens it.
            Nota &= IIf(txtRefArticulo.Text <> "", " AND a.Referencia like '" & Replace(txtRefArticulo.Text, "'", "''") & "'", "")
        End If

        If ckFamiliaArticulos.Checked Then
            ' The condition tests the label's Text but uses its Tag, which holds the numeric code
            ' set by the family search dialog.
            Nota &= IIf(lbRefFamiliaArticulos.Text <> "", " AND a.NFamilia='" & lbRefFamiliaArticulos.Tag & "'", "")
            ' The subfamily filter applies only inside the family filter, so it is ignored when
            ' the family box is unchecked.
            If ckSubfamiliaArticulos.Checked Then
                Nota &= IIf(lbRefSubfamiliaArticulos.Text <> "", " AND a.NSubfamilia='" & lbRefSubfamiliaArticulos.Tag & "'", "")
            End If
        End If


        If ckMarcaArticulos.Checked Then
            Nota &= IIf(lbRefMarcaArticulos.Text <> "", " AND a.NMarca='" & lbRefMarcaArticulos.Tag & "'", "")
        End If

        If ckCalidadArticulos.Checked Then
            Nota &= IIf(lbRefcalidadArticulos.Text <> "", " AND a.NCalidad='" & lbRefcalidadArticulos.Tag & "'", "")
        End If
        Dim Tarifa As Integer = cbTarifa.SelectedValue
        ' The grid is unbound before the table is replaced, so it never shows or edits the old
        ' instance during the reload.
        TablaTarifas.DataSource = Nothing
        dtArticulos = New DataTable
        ' The UNION has two parts. The first returns one row per TarifasArticulos entry of a
        ' non-PreciosUnicos article, with the cost from the matching size/colour. The second
        ' groups each PreciosUnicos article into one row with blank Talla and Color, taking the
        ' MAX of its prices and costs. For example, entries priced 10 and 12 show 12. Because
        ' OfertaActiva is in the GROUP BY, entries that differ in it give two rows. NuevoPrecio
        ' and NuevoPrecioOferta start as copies of the current values, so unedited rows save
        ' unchanged prices.
        ConsultaSQL("SELECT T1.* FROM ((SELECT TarifasArticulos.NArticulo,TarifasArticulos.Talla,TarifasArticulos.Color, pca.PrecioCoste, TarifasArticulos.Precio as PrecioActual, TarifasArticulos.Precio as NuevoPrecio," & _
                    "TarifasArticulos.PrecioOferta as PrecioOfertaActual, TarifasArticulos.PrecioOferta as NuevoPrecioOferta,TarifasArticulos.OfertaActiva,a.Nombre AS Articulo,a.Referencia,ISNULL(a.PreciosUnicos,'0') as PreciosUnicos " & _
                    "FROM TarifasArticulos INNER JOIN Articulos a ON TarifasArticulos.NArticulo = a.NArticulo LEFT OUTER JOIN PreciosCosteArticulos pca ON TarifasArticulos.NArticulo = pca.NArticulo AND TarifasArticulos.Talla=pca.Talla AND TarifasArticulos.Color=pca.Color" & _
                    " WHERE ISNULL(a.PreciosUnicos,'0')='0' " & Nota & "  AND TarifasArticulos.NTarifa='" & Tarifa & "')" & _
                    " UNION ALL " & _
                    "(SELECT TarifasArticulos.NArticulo,'' as Talla,'' as Color, pca.PrecioCoste, MAX(TarifasArticulos.Precio) as PrecioActual, MAX(TarifasArticulos.Precio) as NuevoPrecio,MAX(TarifasArticulos.PrecioOferta) as PrecioOfertaActual, MAX(TarifasArticulos.PrecioOferta) as NuevoPrecioOferta,TarifasArticulos.OfertaActiva as OfertaActiva,a.Nombre AS Articulo,a.Referencia,ISNULL(a.PreciosUnicos,'0') as PreciosUnicos " & _
                    "FROM TarifasArticulos INNER JOIN Articulos a ON TarifasArticulos.NArticulo = a.NArticulo LEFT OUTER JOIN (SELECT NArticulo, MAX(PrecioCoste) as PrecioCoste FROM PreciosCosteArticulos GROUP BY NArticulo) pca ON TarifasArticulos.NArticulo = pca.NArticulo" & _
                    " WHERE ISNULL(a.PreciosUnicos,'0')='1' " & Nota & "  AND TarifasArticulos.NTarifa='" & Tarifa & "'" & _
                    " GROUP BY TarifasArticulos.NArticulo,a.Nombre,a.Referencia,pca.PrecioCoste,ISNULL(a.PreciosUnicos,'0'),TarifasArticulos.OfertaActiva)" & _
                    " ) as T1 ORDER BY T1.Referencia, T1.Color, T1.Talla", dtArticulos)
        TablaTarifas.DataSource = dtArticulos
    End Sub

    Private Sub TablaTarifas_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaTarifas.CellContentClick
    End Sub

    Private Sub TablaTarifas_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaTarifas.CellEndEdit
        ' The grid reuses its editing text box across cells. Removing the handler keeps the
        ' formatting from stacking up or reaching other columns.
        If EditingControlNum IsNot Nothing Then RemoveHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
    End Sub

    Private Sub TablaTarifas_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles TablaTarifas.EditingControlShowing
        ' The column is taken from the first selected cell. Only the NuevoPrecio and
        ' NuevoPrecioOferta columns get the extra TextChanged formatting.
        If TablaTarifas.SelectedCells.Count > 0 Then
            If TablaTarifas.SelectedCells(0).ColumnIndex >= 0 Then

                Select Case TablaTarifas.SelectedCells(0).ColumnIndex
                    Case cPrecioNuevo.Index, cPrecioOfertaNuevo.Index
                        EditingControlNum = e.Control
                        AddHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
                End Select
            End If
        End If
    End Sub

    Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Runs FormatoTextBox on each change of the edited price text, with the argument both
        ' new-price columns share.
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub frmTarifas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Keeps the title-bar buttons hidden whenever the form is resized, leaving btnCerrar as
        ' the way to close it.
        Me.ControlBox = False
    End Sub

    Private Sub cbTarifa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTarifa.SelectedIndexChanged
        ' Me.Created skips the change events raised while CargarComboTarifas binds the combo
        ' during Load. Afterwards, changing tariff empties the grid, so it never shows prices of a
        ' tariff other than the selected one until Filtrar is pressed.
        If Me.Created Then
            dtArticulos.Rows.Clear()
        End If
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        ' The report is built from a DataSetImp filled with the company header, one condition row
        ' and one listing row per grid row.
        Dim DataSet_Imp As New DataSetImp
        Dim Imp_Articulos As New dlgImprimir
        Imp_Articulos.Owner = Me

        Dim obj As Object

        ' Company header data goes into the print dataset, with the "print company data" checkbox
        ' passed negated.
        CargarDatosEmpresa(DataSet_Imp, Not ckImprimirDatosEmpresa.Checked, RotateFlipType.RotateNoneFlipNone, 2500, 420)

        ' Condition row of the listing: the report title, the selected tariff's display text and
        ' the user's free comment.
        DataSet_Imp.CondicionesListado.AddCondicionesListadoRow("TARIFAS DE PRECIOS", _
                                                                "TARIFA :" & cbTarifa.Text, _
                                                                txtComentarioImpresion.Text, _
                                                                "", "")

        ' Iterating DefaultView rather than Rows follows the view's sort order, which a column
        ' sort in the bound grid sets, so the printout matches the grid order.
        For Each fila As DataRowView In dtArticulos.DefaultView
            ' The three edited or offer prices are turned into text with the sale decimal format,
            ' and OfertaActiva becomes "Sí" or "No". The trailing empty strings, False and 0 fill
            ' listing columns this report does not use.
            DataSet_Imp.Listado.AddListadoRow(ExtraeCampo(fila("NArticulo"), "", "dd/MM/yy"), _
                                              ExtraeCampo(fila("Referencia"), "", "dd/MM/yy"), _
                                              ExtraeCampo(fila("Articulo"), "", "dd/MM/yy"), _
                                              ExtraeCampo(fila("Color"), "", "dd/MM/yy"), _
                                              ExtraeCampo(fila("Talla"), "", "dd/MM/yy"), _
                                              ExtraeCampo(fila("PrecioActual"), "", "dd/MM/yy"), _
                                              CDec(ExtraeCampo(fila("NuevoPrecio"), 0, "dd/MM/yy")).ToString(Aplicacion.Decimales.DecimVenta), _
                                              CDec(ExtraeCampo(fila("PrecioOfertaActual"), 0, "dd/MM/yy")).ToString(Aplicacion.Decimales.DecimVenta), _
                                              CDec(ExtraeCampo(fila("NuevoPrecioOferta"), 0, "dd/MM/yy")).ToString(Aplicacion.Decimales.DecimVenta), _
                                              IIf(CBool(ExtraeCampo(fila("OfertaActiva"), False, "dd/MM/yy")), "Sí", "No"), _
                                              "", "", "", "", False, 0)
        Next

        ' The report class matches the column layout chosen in frmTarifas_Load.
        If moduloSinTallaColor Then
            obj = New ListadoTarifaSinTallaColor
        Else
            obj = New listadoTarifa()
        End If
        ' The data source is set before the viewer gets the report, and the print dialog is shown
        ' modally.
        obj.SetDataSource(DataSet_Imp)
        Imp_Articulos.Impresora.ReportSource = obj
        Imp_Articulos.Impresora.Refresh()
        Imp_Articulos.ShowDialog()
    End Sub

    Private Sub btnEliminarTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarTarifa.Click
        Dim Tarifa As String
        ' Needs at least one selected grid row and a real tariff. Each DELETE runs on its own,
        ' outside any transaction.
        If TablaTarifas.SelectedRows.Count <= 0 Then Exit Sub
        If cbTarifa.SelectedIndex <= 0 Then Exit Sub
        If MsgBox("Se van a eliminar los registros seleccionados de la tabla de tarifas,¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Tarifa = cbTarifa.SelectedValue
            ' SelectedRows(0) is read again on each pass because removing a row shrinks the
            ' selection, and the loop ends when it is empty.
            While TablaTarifas.SelectedRows.Count > 0
                ' DataBoundItem is the DataRowView behind the grid row, and .Row gives the DataRow
                ' in dtArticulos.
                Dim FilaTarifas As DataRow = TablaTarifas.SelectedRows(0).DataBoundItem.Row
                ' For a PreciosUnicos row, every entry of the article in this tariff is deleted.
                ' Otherwise only the entry with the same size and colour is deleted, compared
                ' through ISNULL as in the save.
                If CBool(FilaTarifas.Item("PreciosUnicos")) Then
                    EjecutaSQL("Delete TarifasArticulos Where NTarifa='" & Tarifa & "' and NArticulo='" & ExtraeCampo(FilaTarifas.Item("NArticulo"), "", "dd/MM/yy") & "'")
                Else
                    EjecutaSQL("Delete TarifasArticulos Where NTarifa='" & Tarifa & "' and NArticulo='" & ExtraeCampo(FilaTarifas.Item("NArticulo"), "", "dd/MM/yy") & "' and ISNULL(Talla,'')='" & Replace(CStr(ExtraeCampo(FilaTarifas.Item("Talla"), "", "dd/MM/yy")), "'", "''") & "' and ISNULL(Color,'')='" & Replace(CStr(ExtraeCampo(FilaTarifas.Item("Color"), "", "dd/MM/yy")), "'", "''") & "'")
                End If
                ' Removing a bound grid row marks its DataRow as Deleted, which is why the save
                ' loop skips such rows.
                TablaTarifas.Rows.Remove(TablaTarifas.SelectedRows(0))
            End While
        End If
    End Sub

    Private Sub btnAgregar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAgregar.Click
        ' Adds whole articles to the selected tariff. Every size/colour combination gets a fresh
        ' entry with price 0, offer price 0 and the offer off.
        If cbTarifa.SelectedIndex <= 0 Then Exit Sub
        Dim Dialogo As New dlgBuscadorArticulos
        Dialogo.Owner = Me
        Dialogo.SeleccionMultiple = True
        Dialogo.ShowDialog()
        If Dialogo.Articulos IsNot Nothing Then
            ' Split takes the text before the first hyphen of "Referencia - Nombre". For example,
            ' "T01 - Tienda" shows as "T01 ".
            If MsgBox("Esta acción creará todas las entradas de la tarifa " & cbTarifa.Text.Split("-"c)(0) & " para los artículos seleccionados. Si algún artículo ya existiese será sobreescrito, ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                Dim dt As New DataTable
                Dim Tarifa As String = cbTarifa.SelectedValue
                ' Articulos is an array of article codes returned by the multi-select search
                ' dialog.
                For i As Integer = 0 To Dialogo.Articulos.GetLength(0) - 1
                    dt = clsDatosArticulo.CargarTablaCombinaciones(Dialogo.Articulos(i))
                    ' Existing entries of the article in this tariff are deleted first, so
                    ' re-adding an article resets all its prices to 0 instead of creating
                    ' duplicate entries.
                    EjecutaSQL("Delete TarifasArticulos WHere NArticulo='" & Dialogo.Articulos(i) & "' and NTarifa='" & Tarifa & "'")
                    For Each fila As DataRow In dt.Rows
                        ' Each combination row becomes one entry. A NULL size or colour is stored
                        ' as NULL, and other values are quoted with apostrophes doubled.
                        EjecutaSQL("Insert into TarifasArticulos (NTarifa,NArticulo,Talla,Color,Precio,PrecioOferta,OfertaActiva) values ('" & Tarifa & "','" & Dialogo.Articulos(i) & "'," & IIf(IsDBNull(fila("Talla")), "NULL", "'" & Replace(fila("Talla").ToString(), "'", "''") & "'") & "," & IIf(IsDBNull(fila("Color")), "NULL", "'" & Replace(fila("Color").ToString(), "'", "''") & "'") & ",'0','0','0')")
                    Next
                Next
                If MsgBox("¿Quiere actualizar la tabla para ver los nuevos atículos agregados a la tarifa?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' Unchecking the article filter keeps the reload from being limited to one
                    ' reference, so the new articles can appear. The other filters still apply.
                    ckArticulo.Checked = False
                    GeneraTabla()
                End If
            End If
        End If
    End Sub

    Private Sub ckArticulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckArticulo.CheckedChanged
        ' The checkbox only shows or hides the reference panel. GeneraTabla reads the box itself
        ' when building the filter.
        If ckArticulo.Checked Then
            PanelArticulo.Visible = True
            txtRefArticulo.Focus()
        Else
            PanelArticulo.Visible = False
        End If
    End Sub

    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim Dialogo As New dlgBuscadorArticulos, Ds As New DataSet
        Dialogo.Owner = Me
        Dialogo.ShowDialog()
        ' When the dialog returns OK, its reference and code are copied, and CargarDatosArticulo
        ' then re-reads the article by that reference.
        If Dialogo.OK Then
            txtRefArticulo.Text = Dialogo.Referencia
            txtRefArticulo.Tag = Dialogo.Codigo
            CargarDatosArticulo()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the typed reference exactly. On a match, Tag gets NArticulo and the text and name
    ''' label get the stored reference and name. With no match or empty text, the name and Tag are
    ''' cleared.
    ''' </summary>
    Private Sub CargarDatosArticulo()
        Dim Ds As New DataSet
        If txtRefArticulo.Text <> "" Then
            ConsultaSQL("SELECT * FROM Articulos WHERE Referencia='" & Replace(txtRefArticulo.Text, "'", "''") & "'", Ds)
            If Ds.Tables(0).Rows.Count > 0 Then
                txtRefArticulo.Tag = (ExtraeCampo(Ds.Tables(0).Rows(0).Item("NArticulo"), "", "dd/MM/yy"))
                txtRefArticulo.Text = (ExtraeCampo(Ds.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy"))
                lbNomArticulo.Text = (ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy"))
            Else
                lbNomArticulo.Text = ""
                txtRefArticulo.Tag = ""
            End If
        Else
            lbNomArticulo.Text = ""
            txtRefArticulo.Tag = ""
        End If
    End Sub
    
    Private Sub txtRefArticulo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefArticulo.KeyDown
        ' Enter on an empty box opens the article search. Enter with text resolves the typed
        ' reference directly.
        If e.KeyCode = Keys.Enter Then
            If txtRefArticulo.Text = "" Then
                Dim Dialogo As New dlgBuscadorArticulos
                Dialogo.Owner = Me
                Dialogo.ShowDialog()
                If Dialogo.OK Then
                    txtRefArticulo.Text = Dialogo.Referencia
                    txtRefArticulo.Tag = Dialogo.Codigo
                    CargarDatosArticulo()
                End If
            Else
                CargarDatosArticulo()
            End If
        End If
    End Sub

    Private Sub txtRefArticulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRefArticulo.TextChanged
        ' Formatting runs on every change. Emptying the box also clears the article code in Tag,
        ' so no stale code remains.
        FormatoTextBox(sender, 56)
        If txtRefArticulo.Text = "" Then
            txtRefArticulo.Tag = ""
            txtRefArticulo.Text = ""
        End If
    End Sub

    Private Sub ckFamiliaArticulos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFamiliaArticulos.CheckedChanged
        ' Only panel visibility changes here. GeneraTabla decides from the checkbox whether the
        ' family filter applies.
        If ckFamiliaArticulos.Checked Then
            PanelFamiliaArticulos.Visible = True
        Else
            PanelFamiliaArticulos.Visible = False
        End If
    End Sub

    Private Sub btnBuscarFamiliaArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamiliaArticulos.Click
        Dim Dialogo As New dlgBuscador
        Dialogo.Owner = Me
        Dialogo.TipoBuscador = dlgBuscador.Buscadores.Familias
        Dialogo.ShowDialog()
        ' The dialog's values are taken only when Codigo is numeric. Otherwise the previous family
        ' selection stays as it was.
        If IsNumeric(Dialogo.Codigo) Then
            lbRefFamiliaArticulos.Tag = Dialogo.Codigo
            lbRefFamiliaArticulos.Text = Dialogo.Referencia
            lbFamiliaArticulos.Text = Dialogo.Nombre
        End If
    End Sub

    Private Sub ckSubfamiliaArticulos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckSubfamiliaArticulos.CheckedChanged
        If ckSubfamiliaArticulos.Checked Then
            PanelSubfamiliaArticulos.Visible = True
        Else
            PanelSubfamiliaArticulos.Visible = False
        End If
    End Sub

    Private Sub btnBuscarSubfamiliaArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamiliaArticulos.Click
        ' A subfamily search needs a family code in Tag, which is passed as NFamilia to the
        ' dialog. Picking another family later leaves the subfamily labels unchanged.
        If CStr(lbRefFamiliaArticulos.Tag) = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.Information)
        Else
            Dim Dialogo As New dlgBuscador
            Dialogo.Owner = Me
            Dialogo.NFamilia = lbRefFamiliaArticulos.Tag
            Dialogo.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
            Dialogo.ShowDialog()
            If IsNumeric(Dialogo.Codigo) Then
                lbRefSubfamiliaArticulos.Tag = Dialogo.Codigo
                lbRefSubfamiliaArticulos.Text = Dialogo.Referencia
                lbSubfamiliaArticulos.Text = Dialogo.Nombre
            End If
        End If
    End Sub

    Private Sub ckMarcaArticulos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMarcaArticulos.CheckedChanged
        ' Only panel visibility changes. The brand condition is added in GeneraTabla.
        If ckMarcaArticulos.Checked Then
            PanelMarcaArticulos.Visible = True
        Else
            PanelMarcaArticulos.Visible = False
        End If
    End Sub

    Private Sub btnBuscarMarcaArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMarcaArticulos.Click
        Dim Dialogo As New dlgBuscador
        Dialogo.Owner = Me
        Dialogo.TipoBuscador = dlgBuscador.Buscadores.Marcas
        Dialogo.ShowDialog()
        ' As with families, the brand's code, reference and name are copied only when Codigo is
        ' numeric.
        If IsNumeric(Dialogo.Codigo) Then
            lbRefMarcaArticulos.Tag = Dialogo.Codigo
            lbRefMarcaArticulos.Text = Dialogo.Referencia
            lbMarcaArticulos.Text = Dialogo.Nombre
        End If
    End Sub

    Private Sub ckCalidadArticulos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCalidadArticulos.CheckedChanged
        ' Only panel visibility changes. The quality condition is added in GeneraTabla.
        If ckCalidadArticulos.Checked Then
            PanelCalidadArticulos.Visible = True
        Else
            PanelCalidadArticulos.Visible = False
        End If
    End Sub

    Private Sub btnBuscarCalidadArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCalidadArticulos.Click
        Dim Dialogo As New dlgBuscador
        Dialogo.Owner = Me
        Dialogo.TipoBuscador = dlgBuscador.Buscadores.Calidades
        Dialogo.ShowDialog()
        ' The quality's code goes to Tag, which GeneraTabla uses. Text and name are for display
        ' and for the non-empty check.
        If IsNumeric(Dialogo.Codigo) Then
            lbRefcalidadArticulos.Tag = Dialogo.Codigo
            lbRefcalidadArticulos.Text = Dialogo.Referencia
            lbCalidadArticulos.Text = Dialogo.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Sets the same fixed new price on each selected row. TextoNumerico turns the dialog text into
    ''' a number, with "0" as fallback, so every selected row gets the same value.
    ''' </summary>
    Private Sub btnAsignarPrecioSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsignarPrecioSel.Click
        If TablaTarifas.SelectedRows.Count > 0 Then
            Dim dlgPCoste As New dlgAsignarPrecioTarifa
            dlgPCoste.Owner = Me
            If dlgPCoste.ShowDialog = Windows.Forms.DialogResult.OK Then
                For Each Fila As DataGridViewRow In TablaTarifas.SelectedRows
                    Fila.Cells(cPrecioNuevo.Name).Value = CDec(TextoNumerico(dlgPCoste.txtValor.Text, "0"))
                Next
                ' ValidateChildren runs after the cell writes, as in btnRegularizar_Click, before
                ' anything is saved.
                ValidateChildren()
            End If
        Else
            MsgBox("Seleccione una o mas filas a asignar", MsgBoxStyle.Information)
        End If
    End Sub
    
    ''' <summary>
    ''' The new price is computed per selected row from a base chosen in the dialog: the cost price
    ''' or the current price.
    ''' </summary>
    Private Sub btnIncrementarPrecioSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncrementarPrecioSel.Click
        If TablaTarifas.SelectedRows.Count > 0 Then
            Dim dlgPCoste As New dlgIncrementarPrecioTarifa
            dlgPCoste.Owner = Me
            If dlgPCoste.ShowDialog = Windows.Forms.DialogResult.OK Then
                For Each Fila As DataGridViewRow In TablaTarifas.SelectedRows
                    Dim valor As Decimal = 0
                    If dlgPCoste.rbPrecioCoste.Checked Then
                        valor = ExtraeCampo(Fila.Cells(cPrecioCoste.Name).Value, 0)
                    Else
                        valor = ExtraeCampo(Fila.Cells(cPrecioActual.Name).Value, 0)
                    End If
                    If dlgPCoste.rbPorcentaje.Checked Then 'Es porcentual
                        ' Percentage mode scales the base. For example, base 10 with 25 gives 10 ×
                        ' 1.25 = 12.5, and with -10 it gives 9.
                        Fila.Cells(cPrecioNuevo.Name).Value = valor * (1 + (CDec(TextoNumerico(dlgPCoste.txtPorcentaje.Text, "0")) / 100))
                    Else
                        ' Amount mode adds the value to the base. For example, base 10 with -2
                        ' gives 8.
                        Fila.Cells(cPrecioNuevo.Name).Value = valor + CDec(TextoNumerico(dlgPCoste.txtValor.Text, "0"))
                    End If
                Next
                ValidateChildren()
            End If
        Else
            MsgBox("Seleccione una o mas filas a incrementar / decrementar", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnAsignarPrecioTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsignarPrecioTodos.Click
        ' Same as the selected-rows variant but over every grid row, so it overwrites every new
        ' price at once.
        If TablaTarifas.Rows.Count > 0 Then
            Dim dlgPCoste As New dlgAsignarPrecioTarifa
            dlgPCoste.Owner = Me
            If dlgPCoste.ShowDialog = Windows.Forms.DialogResult.OK Then
                For Each Fila As DataGridViewRow In TablaTarifas.Rows
                    Fila.Cells(cPrecioNuevo.Name).Value = CDec(TextoNumerico(dlgPCoste.txtValor.Text, "0"))
                Next
                ValidateChildren()
            End If
        Else
            MsgBox("No hay filas a asignar", MsgBoxStyle.Information)
        End If
    End Sub
    
    Private Sub btnIncrementarPrecioTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncrementarPrecioTodos.Click
        ' Every grid row is recalculated from its own cost or current price, using the percentage
        ' or fixed-amount rule shown for the selected rows.
        If TablaTarifas.Rows.Count > 0 Then
            Dim dlgPCoste As New dlgIncrementarPrecioTarifa
            dlgPCoste.Owner = Me
            If dlgPCoste.ShowDialog = Windows.Forms.DialogResult.OK Then
                For Each Fila As DataGridViewRow In TablaTarifas.Rows
                    Dim valor As Decimal = 0
                    If dlgPCoste.rbPrecioCoste.Checked Then
                        valor = ExtraeCampo(Fila.Cells(cPrecioCoste.Name).Value, 0)
                    Else
                        valor = ExtraeCampo(Fila.Cells(cPrecioActual.Name).Value, 0)
                    End If
                    If dlgPCoste.rbPorcentaje.Checked Then 'Es porcentual
                        Fila.Cells(cPrecioNuevo.Name).Value = valor * (1 + (CDec(TextoNumerico(dlgPCoste.txtPorcentaje.Text, "0")) / 100))
                    Else
                        Fila.Cells(cPrecioNuevo.Name).Value = valor + CDec(TextoNumerico(dlgPCoste.txtValor.Text, "0"))
                    End If
                Next
                ValidateChildren()
            End If
        Else
            MsgBox("No hay filas a incrementar / decrementar", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnAsignarPrecioOfertaSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsignarPrecioOfertaSel.Click
        ' Sets a fixed new offer price on the selected rows. The new sale price is left untouched.
        If TablaTarifas.SelectedRows.Count > 0 Then
            Dim dlgPCoste As New dlgAsignarPrecioTarifa
            dlgPCoste.Owner = Me
            If dlgPCoste.ShowDialog = Windows.Forms.DialogResult.OK Then
                For Each Fila As DataGridViewRow In TablaTarifas.SelectedRows
                    Fila.Cells(cPrecioOfertaNuevo.Name).Value = CDec(TextoNumerico(dlgPCoste.txtValor.Text, "0"))
                Next
                ValidateChildren()
            End If
        Else
            MsgBox("Seleccione una o mas filas a asignar", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub btnIncrementarPrecioOfertaSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncrementarPrecioOfertaSel.Click
        If TablaTarifas.SelectedRows.Count > 0 Then
            Dim dlgP As New dlgIncrementarPrecioTarifa
            dlgP.Owner = Me
            ' The second base option is relabelled because here the base is the current offer
            ' price, not the current sale price.
            dlgP.rbPrecioActual.Text = "P. Oferta Act."
            If dlgP.ShowDialog = Windows.Forms.DialogResult.OK Then
                For Each Fila As DataGridViewRow In TablaTarifas.SelectedRows
                    Dim valor As Decimal = 0
                    If dlgP.rbPrecioCoste.Checked Then
                        valor = ExtraeCampo(Fila.Cells(cPrecioCoste.Name).Value, 0)
                    Else
                        valor = ExtraeCampo(Fila.Cells(cPrecioOferta.Name).Value, 0)
                    End If
                    If dlgP.rbPorcentaje.Checked Then 'Es porcentual
                        ' For example, a current offer of 8 with 50 gives 8 × 1.5 = 12.
                        Fila.Cells(cPrecioOfertaNuevo.Name).Value = valor * (1 + CDec(TextoNumerico(dlgP.txtPorcentaje.Text, "0")) / 100)
                    Else
                        Fila.Cells(cPrecioOfertaNuevo.Name).Value = valor + CDec(TextoNumerico(dlgP.txtValor.Text, "0"))
                    End If
                Next
                ValidateChildren()
            End If
        Else
            MsgBox("Seleccione una o mas filas a incrementar / decrementar", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnAsignarPrecioOfertaTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsignarPrecioOfertaTodos.Click
        ' Writes the same fixed new offer price into every grid row.
        If TablaTarifas.Rows.Count > 0 Then
            Dim dlgPCoste As New dlgAsignarPrecioTarifa
            dlgPCoste.Owner = Me
            If dlgPCoste.ShowDialog = Windows.Forms.DialogResult.OK Then
                For Each Fila As DataGridViewRow In TablaTarifas.Rows
                    Fila.Cells(cPrecioOfertaNuevo.Name).Value = CDec(TextoNumerico(dlgPCoste.txtValor.Text, "0"))
                Next
                ValidateChildren()
            End If
        Else
            MsgBox("No hay filas a asignar", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnIncrementarPrecioOfertaTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncrementarPrecioOfertaTodos.Click
        ' Unlike the selected-rows variant, the option label is not changed here, but the base for
        ' that option is still the current offer price column.
        If TablaTarifas.Rows.Count > 0 Then
            Dim dlgPCoste As New dlgIncrementarPrecioTarifa
            dlgPCoste.Owner = Me
            If dlgPCoste.ShowDialog = Windows.Forms.DialogResult.OK Then
                For Each Fila As DataGridViewRow In TablaTarifas.Rows
                    Dim valor As Decimal = 0
                    If dlgPCoste.rbPrecioCoste.Checked Then
                        valor = ExtraeCampo(Fila.Cells(cPrecioCoste.Name).Value, 0)
                    Else
                        valor = ExtraeCampo(Fila.Cells(cPrecioOferta.Name).Value, 0)
                    End If
                    If dlgPCoste.rbPorcentaje.Checked Then 'Es porcentual
                        Fila.Cells(cPrecioOfertaNuevo.Name).Value = valor * (1 + (CDec(TextoNumerico(dlgPCoste.txtPorcentaje.Text, "0")) / 100))
                    Else
                        Fila.Cells(cPrecioOfertaNuevo.Name).Value = valor + CDec(TextoNumerico(dlgPCoste.txtValor.Text, "0"))
                    End If
                Next
                ValidateChildren()
            End If
        Else
            MsgBox("No hay filas a incrementar / decrementar", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnActivarOfertaFilasSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivarOfertaFilasSel.Click
        ' Only the OfertaActiva cell changes. The offer price columns are left as they are and
        ' saved as they stand.
        If TablaTarifas.SelectedRows.Count > 0 Then
            For Each Fila As DataGridViewRow In TablaTarifas.SelectedRows
                Fila.Cells(cOfertaActiva.Name).Value = True
            Next
            ValidateChildren()
        Else
            MsgBox("Seleccione una o mas filas a activar", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub btnDesactivarOfertaFilasSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesactivarOfertaFilasSel.Click
        ' Clears the offer flag on the selected rows. Saving writes it to OfertaActiva for each
        ' entry the row stands for.
        If TablaTarifas.SelectedRows.Count > 0 Then
            For Each Fila As DataGridViewRow In TablaTarifas.SelectedRows
                Fila.Cells(cOfertaActiva.Name).Value = False
            Next
            ValidateChildren()
        Else
            MsgBox("Seleccione una o mas filas a desactivar", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnActivarOfertaFilasTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnActivarOfertaFilasTodas.Click
        ' Turns the offer on for every grid row, including PreciosUnicos rows, whose flag then
        ' covers all of the article's entries when saved.
        If TablaTarifas.Rows.Count > 0 Then
            For Each Fila As DataGridViewRow In TablaTarifas.Rows
                Fila.Cells(cOfertaActiva.Name).Value = True
            Next
            ValidateChildren()
        Else
            MsgBox("No Hay filas a activar", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub btnDesactivarOfertaFilasTodas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDesactivarOfertaFilasTodas.Click
        ' Turns the offer off for every grid row. Nothing reaches the database until the save
        ' button is pressed.
        If TablaTarifas.Rows.Count > 0 Then
            For Each Fila As DataGridViewRow In TablaTarifas.Rows
                Fila.Cells(cOfertaActiva.Name).Value = False
            Next
            ValidateChildren()
        Else
            MsgBox("No Hay filas a desactivar", MsgBoxStyle.Information)
        End If
    End Sub

End Class
