' Loads one supplier's raw-material cost prices into the TablaTarifas grid, lets the user set new
' prices, writes them back to the database in a single transaction, and prints them. A supplier
' must be chosen first through btnBuscarProveedor, and picking a different supplier empties the
' loaded rows. GeneraTabla queries the supplier's rows, narrowed by any checked filter panels,
' into dtMateriasPrimas and binds it to the grid. New prices are typed into the grid or set in
' bulk by the assign and increment buttons. btnRegularizar saves every row's NuevoPrecioCoste, and
' the grid is then reloaded. btnImprimir lists the same rows, including unsaved new prices.
Imports System.Data.SqlClient
Public Class frmPreciosCosteMateriasPrimasProveedor

    ''' <summary>
    ''' Shared by the load, save, bulk-edit and print code. GeneraTabla replaces it with a new
    ''' instance on every load. NuevoPrecioCoste starts as a copy of PrecioCoste, so rows the user
    ''' never touches are written back with their current price.
    ''' </summary>
    Public dtMateriasPrimas As New DataTable

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns silently when no supplier is chosen or the grid is empty. EndEdit and
    ''' ValidateChildren push a cell still being edited into dtMateriasPrimas, so the value the user
    ''' just typed is included in the save.
    ''' </summary>
    Private Sub btnRegularizar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegularizar.Click
        Dim f As String
        Dim Sel As Integer

        If lbNProveedor.Text = "" Then Exit Sub
        If TablaTarifas.Rows.Count <= 0 Then Exit Sub
        TablaTarifas.EndEdit()
        Me.ValidateChildren()
        'MATERIBAS PRIMAS, TABLA DE Tarifas
        If MsgBox("Se van a guardar los nuevos precios de coste del proveedor seleccionado. ¿Desea Continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' Conexion is opened here and closed on every way out: after the commit, after an
            ' error string, and in the Catch block.
            Conexion.Open()
            f = ""
            Dim tr As SqlTransaction
            IniciaTransaccion(Conexion, tr)
            Try
                ' The grid stays disabled during the loop, so rows cannot be edited while they are
                ' being written. Application.DoEvents every 20 rows keeps the progress bar
                ' repainting without yielding on each row.
                TablaTarifas.Enabled = False
                BarraP.Maximum = TablaTarifas.Rows.Count
                BarraP.Value = 0
                Sel = 0
                For Each dr As DataRow In dtMateriasPrimas.Rows
                    ' f holds the text returned by EjecutaSQLTransaccion, and an empty string is
                    ' treated as success. After the first non-empty result, the remaining rows are
                    ' not sent, but the progress bar still advances. Each UPDATE matches on
                    ' material number, colour (NULL compared as empty) and supplier. Str always
                    ' formats the price with a period as decimal separator, whatever the regional
                    ' settings.
                    If f = "" Then
                        f = EjecutaSQLTransaccion("UPDATE DatosProveedoresMateriasPrimas SET PrecioCoste='" & Str(ExtraeCampo(dr("NuevoPrecioCoste"), 0, "dd/MM/yy")) & "' " & _
                                        "WHERE NMateriaPrima='" & Replace(CStr(ExtraeCampo(dr("NMateriaPrima"), 0, "dd/MM/yy")), "'", "''") & _
                                        "' AND ISNULL(Color,'')='" & Replace(CStr(ExtraeCampo(dr("Color"), "", "dd/MM/yy")), "'", "''") & _
                                         "' AND NProveedor='" & Replace(lbNProveedor.Text, "'", "''") & _
                                         "'", tr)
                    End If
                    BarraP.Value += 1
                    If BarraP.Value Mod 20 = 0 Then Application.DoEvents()
                Next

                ' The commit happens only if every UPDATE came back empty. GeneraTabla then
                ' re-reads the table, so PrecioCoste shows the saved values and NuevoPrecioCoste
                ' starts again from them.
                If f = "" Then
                    tr.Commit()
                    Conexion.Close()
                    MsgBox("Precios guardados correctamente.", MsgBoxStyle.Information)
                    TablaTarifas.Enabled = True
                    BarraP.Value = 0
                    GeneraTabla()
                Else
                    Conexion.Close()
                    MsgBox("Error guardando los precios. No se ha realizado ningún cambio en la base de datos" & Chr(13) & Chr(10) & "Detalle del error: " + f, MsgBoxStyle.Information)
                    TablaTarifas.Enabled = True
                    BarraP.Value = 0
                End If
            Catch ex As Exception
                ' Covers failures outside EjecutaSQLTransaccion's own error string, for example a
                ' row value that cannot be converted. The user sees the same message as in the
                ' error-string branch.
                Conexion.Close()
                MsgBox("Error guardando los precios. No se ha realizado ningún cambio en la base de datos" & Chr(13) & Chr(10) & "Detalle del error: " + ex.Message, MsgBoxStyle.Information)
                TablaTarifas.Enabled = True
                BarraP.Value = 0
            End Try
        End If

    End Sub

    Private Sub frmPreciosCosteMateriasPrimasProveedor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only the designer-defined columns are shown, each filled from the DataTable column named
        ' in its DataPropertyName. Without this, every selected query column would also appear.
        TablaTarifas.AutoGenerateColumns = False

        ' With moduloSinTallaColor set, the colour column is hidden. Rows are still keyed by
        ' colour when saving.
        If moduloSinTallaColor Then
            TablaTarifas.Columns(cColor.Name).Visible = False
        End If

        cPrecioCoste.DefaultCellStyle.Format = Aplicacion.Decimales.DecimVenta
        cPrecioCosteNuevo.DefaultCellStyle.Format = Aplicacion.Decimales.DecimVenta

    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        GeneraTabla()
    End Sub


    ''' <summary>
    ''' Builds extra AND clauses from the filter panels. A filter is added only when its checkbox is
    ''' checked and its label has text. The subfamily filter is added only when the family filter is
    ''' also checked. Family, subfamily, brand and quality filters use the code in the label's Tag,
    ''' not the displayed text.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim filtrov As String

        If lbNProveedor.Text = "" Then
            MsgBox("Seleccione un proveedor a filtrar.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        filtrov = ""
        If ckArticulo.Checked Then
            ' The reference filter uses LIKE with the typed text, so wildcards typed by the user
            ' take effect. For example, AB% gives " AND m.Referencia like 'AB%'". Single quotes
            ' are doubled to keep the literal intact.
            filtrov = filtrov & IIf(txtRefArticulo.Text <> "", " AND m.Referencia like '" & Replace(txtRefArticulo.Text, "'", "''") & "'", "")
        End If
        If ckFamiliaArticulos.Checked Then
            filtrov = filtrov & IIf(lbRefFamiliaArticulos.Text <> "", " AND m.NFamilia='" & Replace(CStr(lbRefFamiliaArticulos.Tag), "'", "''") & "'", "")
            If ckSubfamiliaArticulos.Checked Then
                filtrov = filtrov & IIf(lbRefSubfamiliaArticulos.Text <> "", " AND m.NSubfamilia='" & Replace(CStr(lbRefSubfamiliaArticulos.Tag), "'", "''") & "'", "")
            End If
        End If
        If ckMarcaArticulos.Checked Then
            filtrov = filtrov & IIf(lbRefMarcaArticulos.Text <> "", " AND m.NMarca='" & Replace(CStr(lbRefMarcaArticulos.Tag), "'", "''") & "'", "")
        End If
        If ckCalidadArticulos.Checked Then
            filtrov = filtrov & IIf(lbRefcalidadArticulos.Text <> "", " AND m.NCalidad='" & Replace(CStr(lbRefcalidadArticulos.Tag), "'", "''") & "'", "")
        End If


        ' The grid is unbound before the table is replaced, so it never shows the old instance
        ' while the new query runs.
        TablaTarifas.DataSource = Nothing
        dtMateriasPrimas = New DataTable
        ' PrecioCoste is selected twice. NuevoPrecioCoste is the editable copy, and PrecioCoste
        ' stays as the base for increments and for comparison in the printout.
        ConsultaSQL("SELECT dp.NMateriaPrima,dp.Color,dp.PrecioCoste, dp.PrecioCoste as NuevoPrecioCoste,m.Nombre AS MateriaPrima,m.Referencia " & _
        "FROM DatosProveedoresMateriasPrimas dp INNER JOIN MateriasPrimas m ON dp.NMateriaPrima = m.NMateriaPrima " & _
        "WHERE dp.NProveedor='" & Replace(lbNProveedor.Text, "'", "''") & "' " & filtrov & " ORDER BY dp.NMateriaPrima, dp.Color", dtMateriasPrimas, -1)

        TablaTarifas.DataSource = dtMateriasPrimas

    End Sub

    Private Sub TablaTarifas_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaTarifas.CellContentClick

    End Sub

    ''' <summary>
    ''' The grid reuses its editing control across cells. Detaching the handler when editing ends
    ''' stops the new-price formatting from running in other columns. It also stops a second handler
    ''' from being stacked on the next edit.
    ''' </summary>
    Private Sub TablaTarifas_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaTarifas.CellEndEdit
        If Not EditingControlNum Is Nothing Then
            RemoveHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
        End If
    End Sub

    ''' <summary>
    ''' Set only while a new-price cell is in edit mode, so CellEndEdit can detach exactly the
    ''' handler added below.
    ''' </summary>
    Private EditingControlNum As DataGridViewTextBoxEditingControl
    Private Sub TablaTarifas_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles TablaTarifas.EditingControlShowing
        ' The formatting handler is attached only when the first selected cell is in the new-price
        ' column. Edits in other columns get no extra handling.
        If TablaTarifas.SelectedCells.Count > 0 Then
            If TablaTarifas.SelectedCells(0).ColumnIndex >= 0 Then
                Select Case TablaTarifas.SelectedCells(0).ColumnIndex
                    Case cPrecioCosteNuevo.Index
                        EditingControlNum = e.Control
                        AddHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
                End Select
            End If
        End If
    End Sub
    Public Sub editingControlNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Runs FormatoTextBox on the new-price text on every change while the cell is being
        ' edited.
        FormatoTextBox(sender, 5)
    End Sub

    Private Sub frmPreciosCosteMateriasPrimasProveedor_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Applied on every resize, so the title-bar buttons stay hidden. The form is closed
        ' through btnCerrar.
        Me.ControlBox = False
    End Sub

    Private Sub cbTarifa_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Me.Created Then
            dtMateriasPrimas.Rows.Clear()
        End If
    End Sub


    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim Listado As New DataSetImp
        Dim dlg As New dlgImprimir

        dlg.Owner = Me
        ' The header row carries the title and the supplier name. The unused header fields are
        ' passed as empty strings.
        Listado.CondicionesListado.AddCondicionesListadoRow("PRECIO DE COSTE DE MATERIAS PRIMAS DEL PROVEEDOR", "PROVEEDOR :" & lbNombreProveedor.Text, "", "", "")
        ' One listing row per loaded row, with both prices converted to text using the sale-price
        ' decimal format. The printout therefore shows the in-memory new prices, whether or not
        ' they have been saved.
        For Each dr As DataRow In dtMateriasPrimas.Rows
            Listado.Listado.AddListadoRow(ExtraeCampo(dr("NMateriaPrima"), "", "dd/MM/yy"), _
                                          ExtraeCampo(dr("Referencia"), "", "dd/MM/yy"), _
                                          ExtraeCampo(dr("MateriaPrima"), "", "dd/MM/yy"), _
                                          ExtraeCampo(dr("Color"), "", "dd/MM/yy"), "", _
                                          CDec(ExtraeCampo(dr("PrecioCoste"), 0, "dd/MM/yy")).ToString(Aplicacion.Decimales.DecimVenta), _
                                          CDec(ExtraeCampo(dr("NuevoPrecioCoste"), 0, "dd/MM/yy")).ToString(Aplicacion.Decimales.DecimVenta), _
                                          "", "", "", "", "", "", "", False, 0.0)
        Next
        ' buscar el informe
        Dim Informe As Object
        If moduloSinTallaColor Then
            Informe = New rptPreciosCosteMateriasPrimasProveedorSinTallaColor
        Else
            Informe = New rptPreciosCosteMateriasPrimasProveedor
        End If
        Informe.SetDataSource(Listado)
        dlg.Impresora.ReportSource = Informe
        dlg.Impresora.Refresh()
        dlg.ShowDialog()

    End Sub
    Private Sub ckArticulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckArticulo.CheckedChanged

        ' Showing the panel also moves focus to the reference box, so the user can type straight
        ' away.
        If ckArticulo.Checked Then
            PanelArticulo.Visible = True
            txtRefArticulo.Focus()
        Else
            PanelArticulo.Visible = False
        End If
    End Sub

    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim dlg As New dlgBuscador
        dlg.TipoBuscador = dlgBuscador.Buscadores.MateriasPrimas

        Dim RecorParte As New DataSet
        dlg.Owner = Me
        dlg.ShowDialog()
        ' An empty Codigo means nothing was chosen, and the fields stay unchanged.
        ' CargarDatosMateriaPrima then re-reads the chosen reference to fill the name label.
        If dlg.Codigo <> "" Then
            txtRefArticulo.Text = dlg.Referencia
            txtRefArticulo.Tag = dlg.Codigo
            CargarDatosMateriaPrima()
        End If

    End Sub

    ''' <summary>
    ''' Looks up the reference as an exact match. On a hit, it sets Tag to the material number and
    ''' copies the stored reference and name. When the reference is not found or the box is empty,
    ''' it clears the name and Tag. GeneraTabla filters on the box text, not on this Tag.
    ''' </summary>
    Private Sub CargarDatosMateriaPrima()
        Dim Datos As New DataSet

        If txtRefArticulo.Text <> "" Then
            ConsultaSQL("SELECT * FROM MateriasPrimas WHERE Referencia='" & Replace(txtRefArticulo.Text, "'", "''") & "'", Datos)
            If Datos.Tables(0).Rows.Count > 0 Then
                txtRefArticulo.Tag = ExtraeCampo(Datos.Tables(0).Rows(0).Item("NMateriaPrima"), "", "dd/MM/yy")
                txtRefArticulo.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Referencia"), "", "dd/MM/yy")
                lbNomArticulo.Text = ExtraeCampo(Datos.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            Else
                lbNomArticulo.Text = ""
                txtRefArticulo.Tag = ""
            End If
        Else
            lbNomArticulo.Text = ""
            txtRefArticulo.Tag = ""
        End If

    End Sub

    Private Sub txtRefArticulo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefArticulo.KeyDown
        ' Enter on an empty box opens the materials search dialog. Enter on a typed reference
        ' looks it up directly.
        If e.KeyCode = Keys.Enter Then
            If txtRefArticulo.Text = "" Then
                Dim Dlg As dlgBuscador
                Dlg = New dlgBuscador
                Dlg.Owner = Me
                Dlg.TipoBuscador = dlgBuscador.Buscadores.MateriasPrimas
                Dlg.ShowDialog()
                If Dlg.Codigo <> "" Then
                    txtRefArticulo.Text = Dlg.Referencia
                    txtRefArticulo.Tag = Dlg.Codigo
                    CargarDatosMateriaPrima()
                End If
            Else
                CargarDatosMateriaPrima()
            End If
        End If

    End Sub

    Private Sub txtRefArticulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRefArticulo.TextChanged
        ' Clearing the text also clears the stored code. Setting Text to the empty value it
        ' already has does not raise TextChanged again.
        FormatoTextBox(sender, 56)
        If txtRefArticulo.Text = "" Then
            txtRefArticulo.Tag = ""
            txtRefArticulo.Text = ""
        End If
    End Sub

    Private Sub ckFamiliaArticulos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFamiliaArticulos.CheckedChanged
        If ckFamiliaArticulos.Checked Then
            PanelFamiliaArticulos.Visible = True
        Else
            PanelFamiliaArticulos.Visible = False
        End If
    End Sub

    Private Sub btnBuscarFamiliaArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamiliaArticulos.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Familias
        dlg.ShowDialog()
        ' Only a numeric code from the dialog is accepted. Otherwise the previous family selection
        ' is kept.
        If IsNumeric(dlg.Codigo) Then
            lbRefFamiliaArticulos.Tag = dlg.Codigo
            lbRefFamiliaArticulos.Text = dlg.Referencia
            lbFamiliaArticulos.Text = dlg.Nombre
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
        ' A subfamily can only be searched once a family code is stored. The search is then
        ' limited to that family through NFamilia.
        If CStr(lbRefFamiliaArticulos.Tag) = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.Information)
        Else
            Dim dlg As New dlgBuscador
            dlg.Owner = Me
            dlg.NFamilia = lbRefFamiliaArticulos.Tag
            dlg.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
            dlg.ShowDialog()
            If IsNumeric(dlg.Codigo) Then
                lbRefSubfamiliaArticulos.Tag = dlg.Codigo
                lbRefSubfamiliaArticulos.Text = dlg.Referencia
                lbSubfamiliaArticulos.Text = dlg.Nombre
            End If
        End If
    End Sub

    Private Sub ckMarcaArticulos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMarcaArticulos.CheckedChanged
        If ckMarcaArticulos.Checked Then
            PanelMarcaArticulos.Visible = True
        Else
            PanelMarcaArticulos.Visible = False
        End If
    End Sub

    Private Sub btnBuscarMarcaArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMarcaArticulos.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Marcas
        dlg.ShowDialog()
        ' As with families, a non-numeric code leaves the previous brand selection in place.
        If IsNumeric(dlg.Codigo) Then
            lbRefMarcaArticulos.Tag = dlg.Codigo
            lbRefMarcaArticulos.Text = dlg.Referencia
            lbMarcaArticulos.Text = dlg.Nombre
        End If
    End Sub

    Private Sub ckCalidadArticulos_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCalidadArticulos.CheckedChanged
        If ckCalidadArticulos.Checked Then
            PanelCalidadArticulos.Visible = True
        Else
            PanelCalidadArticulos.Visible = False
        End If
    End Sub

    Private Sub btnBuscarCalidadArticulos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCalidadArticulos.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Calidades
        dlg.ShowDialog()
        ' As with families, a non-numeric code leaves the previous quality selection in place.
        If IsNumeric(dlg.Codigo) Then
            lbRefcalidadArticulos.Tag = dlg.Codigo
            lbRefcalidadArticulos.Text = dlg.Referencia
            lbCalidadArticulos.Text = dlg.Nombre
        End If
    End Sub


    Private Sub btnAsignarPrecioSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsignarPrecioSel.Click
        ' Writes the same value into the new-price cell of each selected row. TextoNumerico falls
        ' back to "0", so an empty entry sets the price to zero.
        If TablaTarifas.SelectedRows.Count > 0 Then
            Dim dlg As New dlgAsignarPrecioTarifa

            dlg.Owner = Me
            If dlg.ShowDialog() = DialogResult.OK Then
                For Each dr As DataGridViewRow In TablaTarifas.SelectedRows
                    dr.Cells(cPrecioCosteNuevo.Name).Value = CDec(TextoNumerico(dlg.txtValor.Text, "0", -1, False))
                Next
                ' Pushes the cell values into dtMateriasPrimas, so saving and printing see them.
                Me.ValidateChildren()

            End If

        Else
            MsgBox("Seleccione una o mas filas a asignar", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnIncrementarPrecioSel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncrementarPrecioSel.Click
        If TablaTarifas.SelectedRows.Count > 0 Then
            Dim dlg As New dlgIncrementarPrecioTarifa
            Dim Precio As Decimal
            dlg.Owner = Me
            If dlg.ShowDialog() = DialogResult.OK Then
                For Each dr As DataGridViewRow In TablaTarifas.SelectedRows
                    ' The base is always the current PrecioCoste, not the new price, so repeating
                    ' an increment does not compound. Example: a cost of 10 with 5% gives 10 × (1
                    ' + 5/100) = 10.5, and applying it again still gives 10.5.
                    Precio = CDec(ExtraeCampo(dr.Cells(cPrecioCoste.Name).Value, 0, "dd/MM/yy"))
                    If dlg.rbPorcentaje.Checked Then
                        dr.Cells(cPrecioCosteNuevo.Name).Value = Precio * (1 + CDec(TextoNumerico(dlg.txtPorcentaje.Text, "0", -1, False)) / 100)
                    Else
                        ' A fixed amount is added to the current cost. For example, 10 with a
                        ' value of 2 gives 12. A negative value lowers the price.
                        dr.Cells(cPrecioCosteNuevo.Name).Value = Precio + CDec(TextoNumerico(dlg.txtValor.Text, "0", -1, False))
                    End If
                Next
                Me.ValidateChildren()
            End If

        Else
            MsgBox("Seleccione una o mas filas a incrementar / decrementar", MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub btnAsignarPrecioTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsignarPrecioTodos.Click
        ' Same as the selected-rows version, but it applies to every grid row, whether or not it
        ' is selected.
        If TablaTarifas.Rows.Count > 0 Then
            Dim dlg As New dlgAsignarPrecioTarifa
            dlg.Owner = Me
            If dlg.ShowDialog() = DialogResult.OK Then
                For Each dr As DataGridViewRow In TablaTarifas.Rows
                    dr.Cells(cPrecioCosteNuevo.Name).Value = CDec(TextoNumerico(dlg.txtValor.Text, "0", -1, False))
                Next
                Me.ValidateChildren()
            End If
        Else
            MsgBox("No hay filas a asignar", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnIncrementarPrecioTodos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIncrementarPrecioTodos.Click
        If TablaTarifas.Rows.Count > 0 Then
            Dim dlg As New dlgIncrementarPrecioTarifa
            Dim Precio As Decimal
            dlg.Owner = Me
            If dlg.ShowDialog() = DialogResult.OK Then
                For Each dr As DataGridViewRow In TablaTarifas.Rows
                    ' Like the selected-rows increment, the base is the stored cost, so 8 with
                    ' −10% gives 8 × 0.9 = 7.2 on each run.
                    Precio = CDec(ExtraeCampo(dr.Cells(cPrecioCoste.Name).Value, 0, "dd/MM/yy"))
                    If dlg.rbPorcentaje.Checked Then
                        dr.Cells(cPrecioCosteNuevo.Name).Value = Precio * (1 + CDec(TextoNumerico(dlg.txtPorcentaje.Text, "0", -1, False)) / 100)
                    Else
                        dr.Cells(cPrecioCosteNuevo.Name).Value = Precio + CDec(TextoNumerico(dlg.txtValor.Text, "0", -1, False))
                    End If
                Next
                Me.ValidateChildren()
            End If
        Else
            MsgBox("No hay filas a incrementar / decrementar", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnBuscarProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProveedor.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        dlg.Cargar = True
        dlg.ShowDialog()
        ' An empty Codigo means the search was cancelled, and the current supplier stays.
        If dlg.Codigo <> "" Then
            ' Rows are cleared only when a different supplier is chosen. Clearing them empties the
            ' grid, so btnRegularizar cannot save one supplier's prices under another's number.
            If dlg.Codigo <> lbNProveedor.Text Then dtMateriasPrimas.Rows.Clear()
            lbNProveedor.Text = dlg.Codigo
            lbNombreProveedor.Text = dlg.Nombre
        End If


    End Sub

End Class
