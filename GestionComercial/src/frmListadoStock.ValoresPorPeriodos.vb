' Event handlers for the stock listing form's two tabs (general and by periods) show filter
' panels, pick filter values through search dialogs and fill location combos. A search result's
' code goes in a label's or text box's Tag, and its reference and name are shown as text. Each tab
' has its own warehouse filter table, edited in place by a multi-select dialog and then committed
' or rolled back. When a tab's table holds exactly one warehouse, the location combos work as a
' cascade: NPasillo, then Hilera, then Altura, each read from the active Alturas rows. The print
' menu items choose what to do from the selected tab index.
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Windows.Forms.DataVisualization

Partial Public Class frmListadoStock
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the cbAltura list on the general tab whenever the hilera selection changes, so the
    ''' alturas offered always belong to the current pasillo and hilera; nothing happens when
    ''' moduloAlmacen is off.
    ''' </summary>
    Private Sub cbHilera_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbHilera.SelectedIndexChanged
        Dim dtUbicacion As DataSet

        If moduloAlmacen Then
            ' Clearing first and then adding a blank entry keeps alturas from a previous hilera
            ' out of the list and puts an empty choice at the top.
            cbAltura.Items.Clear()
            cbAltura.Items.Add("")

            ' Alturas are only looked up when the warehouse filter holds exactly one row and both
            ' the pasillo and hilera selections give a positive value through TextoNumerico;
            ' otherwise the list keeps only the blank entry.
            If dtFiltroAlmacenes.Rows.Count = 1 And TextoNumerico(cbPasillo.SelectedItem) > 0 And TextoNumerico(cbHilera.SelectedItem) > 0 Then
                Dim CodAlmacen As String
                CodAlmacen = dtFiltroAlmacenes(0).Codigo


                ' Each text value is placed inside a quoted literal with its single quotes
                ' doubled, so O'B becomes O''B; only rows with Activo true are read, and DISTINCT
                ' with ORDER BY gives each altura once, in ascending order.
                ConsultaSQL("SELECT DISTINCT Alturas.Altura FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen = Almacenes.NAlmacen Where Alturas.NAlmacen='" & Replace(CodAlmacen, "'", "''") & "' AND Alturas.NPasillo='" & Replace(cbPasillo.Text, "'", "''") & "'  AND Alturas.Hilera='" & Replace(cbHilera.Text, "'", "''") & "' AND Alturas.Activo='True' Order By Alturas.Altura", dtUbicacion)
                For Each Fila As DataRow In dtUbicacion.Tables(0).Rows
                    cbAltura.Items.Add(ExtraeCampo(Fila.Item("Altura")))
                Next


            End If

        End If
    End Sub

#Region "Valores Generales"

    ''' <summary>
    ''' Shows the general tab's subfamily panel while the checkbox is checked and hides it
    ''' otherwise.
    ''' </summary>
    Private Sub ckSubfamilia_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSubfamilia.CheckedChanged
        If ckSubfamilia.Checked Then
            PanelSubfamilia.Visible = True
        Else
            PanelSubfamilia.Visible = False
        End If
    End Sub

    Private Sub btnBuscarSubfamilia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamilia.Click
        ' CStr of an unset Tag yields Nothing, which VB compares equal to "", so the search is
        ' refused both before any family is picked and after it is cleared; the dialog needs
        ' NFamilia to limit its search to that family.
        If CStr(lbRefFamilia.Tag) = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim dlgB As New dlgBuscador()
        dlgB.Owner = Me
        dlgB.NFamilia = lbRefFamilia.Tag
        dlgB.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
        dlgB.ShowDialog()

        ' Only a numeric code updates the selection; any other result from the dialog, such as an
        ' empty code, keeps the previous subfamily. The Tag holds the code, and the two labels
        ' only display reference and name.
        If IsNumeric(dlgB.Codigo) Then
            lbRefSubfamilia.Tag = dlgB.Codigo
            lbRefSubfamilia.Text = dlgB.Referencia
            lbSubfamilia.Text = dlgB.Nombre
        End If
    End Sub

#End Region

#Region "Valores por periodos"

    ''' <summary>
    ''' Each checkbox in this region shows its own filter panel on the periods tab and hides it when
    ''' unchecked; these handlers do not clear the values already entered in a hidden panel.
    ''' </summary>
    Private Sub ckCategoriaFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCategoriaFecha.CheckedChanged
        If ckCategoriaFecha.Checked Then
            pCategoriaFecha.Visible = True
        Else
            pCategoriaFecha.Visible = False
        End If
    End Sub

    Private Sub ckFamiliaFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFamiliaFecha.CheckedChanged
        If ckFamiliaFecha.Checked Then
            pFamiliaFecha.Visible = True
        Else
            pFamiliaFecha.Visible = False
        End If
    End Sub

    Private Sub ckSubFamiliaFecha_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckSubFamiliaFecha.CheckedChanged
        If ckSubFamiliaFecha.Checked Then
            pSubFamiliaFecha.Visible = True
        Else
            pSubFamiliaFecha.Visible = False
        End If
    End Sub

    Private Sub ckMarcaFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMarcaFecha.CheckedChanged
        If ckMarcaFecha.Checked Then
            pMarcaFecha.Visible = True
        Else
            pMarcaFecha.Visible = False
        End If
    End Sub

    Private Sub ckCalidadFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckCalidadFecha.CheckedChanged
        If ckCalidadFecha.Checked Then
            pCalidadFecha.Visible = True
        Else
            pCalidadFecha.Visible = False
        End If
    End Sub

    Private Sub ckTemporadaFecha_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckTemporadaFecha.CheckedChanged
        If ckTemporadaFecha.Checked Then
            pTemporadaFecha.Visible = True
        Else
            pTemporadaFecha.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' ckAlmacenFecha drives pUbicacionFecha.
    ''' </summary>
    Private Sub ckAlmacenFecha_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckAlmacenFecha.CheckedChanged
        If ckAlmacenFecha.Checked Then
            pUbicacionFecha.Visible = True
        Else
            pUbicacionFecha.Visible = False
        End If
    End Sub

    Private Sub ckArticuloFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckArticuloFecha.CheckedChanged
        If ckArticuloFecha.Checked Then
            pArticuloFecha.Visible = True
        Else
            pArticuloFecha.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Focus moves to the first date picker as the panel appears, so the start date can be entered
    ''' straight away.
    ''' </summary>
    Private Sub ckFechaCreacionFecha_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckFechaCreacionFecha.CheckedChanged
        If ckFechaCreacionFecha.Checked Then
            pFechaCreacionFecha.Visible = True
            dtCreacionDesdeFecha.Focus()
        Else
            pFechaCreacionFecha.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The search buttons below share one pattern: open dlgBuscador for one kind of element, then
    ''' store the code in the Tag and show reference and name, but only when the returned code is
    ''' numeric.
    ''' </summary>
    Private Sub btnBuscarCategoriaFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCategoriaFecha.Click
        Dim dlgB As New dlgBuscador()
        dlgB.Owner = Me
        dlgB.TipoBuscador = dlgBuscador.Buscadores.Categorias
        dlgB.ShowDialog()

        If IsNumeric(dlgB.Codigo) Then
            lbRefCategoriaFecha.Tag = dlgB.Codigo
            lbRefCategoriaFecha.Text = dlgB.Referencia
            lbCategoriaFecha.Text = dlgB.Nombre
        End If
    End Sub

    Private Sub btnBuscarFamiliaFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarFamiliaFecha.Click
        Dim dlgB As New dlgBuscador()
        dlgB.Owner = Me
        dlgB.TipoBuscador = dlgBuscador.Buscadores.Familias
        dlgB.ShowDialog()

        If IsNumeric(dlgB.Codigo) Then
            lbRefFamiliaFecha.Tag = dlgB.Codigo
            lbRefFamiliaFecha.Text = dlgB.Referencia
            lbFamiliaFecha.Text = dlgB.Nombre
        End If
    End Sub

    ''' <summary>
    ''' Mirrors btnBuscarSubfamilia_Click but reads the family from lbRefFamiliaFecha, so each tab
    ''' keeps its own family and subfamily pair.
    ''' </summary>
    Private Sub btnBuscarSubfamiliaFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarSubfamiliaFecha.Click
        If CStr(lbRefFamiliaFecha.Tag) = "" Then
            MsgBox("Atención: Debe seleccionar una familia para buscar una subfamilia", MsgBoxStyle.Information)
            Exit Sub
        End If
        Dim dlgB As New dlgBuscador()
        dlgB.Owner = Me
        dlgB.NFamilia = lbRefFamiliaFecha.Tag
        dlgB.TipoBuscador = dlgBuscador.Buscadores.Subfamilias
        dlgB.ShowDialog()

        If IsNumeric(dlgB.Codigo) Then

            lbRefSubfamiliaFecha.Tag = dlgB.Codigo
            lbRefSubfamiliaFecha.Text = dlgB.Referencia
            lbSubfamiliaFecha.Text = dlgB.Nombre
        End If
    End Sub

    Private Sub btnBuscarMarcaFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarMarcaFecha.Click
        Dim dlgB As New dlgBuscador()
        dlgB.Owner = Me
        dlgB.TipoBuscador = dlgBuscador.Buscadores.Marcas
        dlgB.ShowDialog()

        If IsNumeric(dlgB.Codigo) Then
            lbRefMarcaFecha.Tag = dlgB.Codigo
            lbRefMarcaFecha.Text = dlgB.Referencia
            lbMarcaFecha.Text = dlgB.Nombre
        End If
    End Sub

    Private Sub btnBuscarCalidadFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCalidadFecha.Click
        Dim dlgB As New dlgBuscador()
        dlgB.Owner = Me
        dlgB.TipoBuscador = dlgBuscador.Buscadores.Calidades
        dlgB.ShowDialog()

        If IsNumeric(dlgB.Codigo) Then
            lbRefCalidadFecha.Tag = dlgB.Codigo
            lbRefCalidadFecha.Text = dlgB.Referencia
            lbCalidadFecha.Text = dlgB.Nombre
        End If
    End Sub

    Private Sub btnBuscarTemporadaFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTemporadaFecha.Click
        Dim dlgB As New dlgBuscador()
        dlgB.Owner = Me
        dlgB.TipoBuscador = dlgBuscador.Buscadores.Temporadas
        dlgB.ShowDialog()

        If IsNumeric(dlgB.Codigo) Then
            lbRefTemporadaFecha.Tag = dlgB.Codigo
            lbRefTemporadaFecha.Text = dlgB.Referencia
            lbTemporadaFecha.Text = dlgB.Nombre
        End If
    End Sub

    ''' <summary>
    ''' The article dialog reports success through its OK property; only then are the reference
    ''' (visible text) and code (Tag) stored, and CargarDatosArticuloFecha is called once both are
    ''' in place.
    ''' </summary>
    Private Sub btnBuscarArticuloFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticuloFecha.Click
        Dim dlgL As New dlgBuscadorArticulos()

        dlgL.Owner = Me
        dlgL.ShowDialog()

        If dlgL.OK Then
            txtRefArticuloFecha.Text = dlgL.Referencia
            txtRefArticuloFecha.Tag = dlgL.Codigo

            CargarDatosArticuloFecha()
        End If
    End Sub

    ''' <summary>
    ''' When the reference box is emptied, the Tag is reset to "" so the code from an earlier pick
    ''' does not outlive the reference it came with.
    ''' </summary>
    Private Sub txtRefArticuloFecha_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRefArticuloFecha.TextChanged
        FormatoTextBox(sender)

        If txtRefArticuloFecha.Text = "" Then
            txtRefArticuloFecha.Tag = ""
            txtRefArticuloFecha.Text = ""
        End If
    End Sub


    ''' <summary>
    ''' Rebuilds the periods tab's pasillo list from the single warehouse in
    ''' dtFiltroAlmacenesFechas; btnBuscarAlmacenesFechas_Click calls it after that filter is
    ''' accepted.
    ''' </summary>
    Private Sub CargarUbicacionesFechas()
        Dim dtUbicacion As DataSet
        Dim CodAlmacen As String
        'Carga los pasillos y las alturas
        If moduloAlmacen Then
            ' All three combos are emptied because hileras and alturas depend on the pasillo; only
            ' the pasillo list gets its blank entry here, and the others get theirs when their
            ' parent selection changes.
            cbPasilloFecha.Items.Clear()
            cbHileraFecha.Items.Clear()
            cbAlturaFecha.Items.Clear()
            cbPasilloFecha.Items.Add("")

            ' Locations are offered only for a single warehouse: with one row the
            ' ckUbicacionFechas checkbox is shown; otherwise it is hidden and unchecked, and
            ' unchecking raises ckUbicacionFechas_CheckedChanged, which hides PanelUbicacionFechas
            ' too.
            If dtFiltroAlmacenesFechas.Rows.Count = 1 Then
                ckUbicacionFechas.Visible = True

                CodAlmacen = dtFiltroAlmacenesFechas(0).Codigo
                ' Reads the distinct active pasillos of that warehouse in ascending order, with
                ' quotes doubled as in the other location queries.
                ConsultaSQL("SELECT DISTINCT Alturas.nPasillo FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen = Almacenes.NAlmacen Where Alturas.NAlmacen='" & Replace(CodAlmacen, "'", "''") & "' AND Alturas.Activo='True' Order By Alturas.nPasillo", dtUbicacion)
                For Each Fila As DataRow In dtUbicacion.Tables(0).Rows
                    ''Cargo en el combo del formulario.
                    cbPasilloFecha.Items.Add(ExtraeCampo(Fila.Item("nPasillo")))
                Next
            Else
                ckUbicacionFechas.Visible = False
                ckUbicacionFechas.Checked = False

            End If

        End If
    End Sub

    ''' <summary>
    ''' Refills hileras for the chosen pasillo and empties alturas, because a new pasillo
    ''' invalidates both lower levels. For example, picking pasillo 3 queries the hileras of pasillo
    ''' 3 in the one filtered warehouse, and cbAlturaFecha stays empty until a hilera is chosen.
    ''' </summary>
    Private Sub cbPasilloFecha_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPasilloFecha.SelectedIndexChanged
        'Carga las Hileras y las alturas
        Dim dtUbicacion As DataSet
        Dim CodAlmacen As String

        If moduloAlmacen Then
            cbHileraFecha.Items.Clear()
            cbAlturaFecha.Items.Clear()
            cbHileraFecha.Items.Add("")

            ' A pasillo that TextoNumerico does not turn into a positive value, or a filter with
            ' other than one warehouse, leaves only the blank hilera entry.
            If dtFiltroAlmacenesFechas.Rows.Count = 1 And TextoNumerico(cbPasilloFecha.SelectedItem) > 0 Then
                CodAlmacen = dtFiltroAlmacenesFechas(0).Codigo
                ConsultaSQL("SELECT DISTINCT Alturas.Hilera FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen = Almacenes.NAlmacen Where Alturas.NAlmacen='" & Replace(CodAlmacen, "'", "''") & "' AND Alturas.NPasillo='" & Replace(cbPasilloFecha.Text, "'", "''") & "' AND Alturas.Activo='True' Order By Alturas.Hilera", dtUbicacion)
                For Each Fila As DataRow In dtUbicacion.Tables(0).Rows
                    ''Cargo en el combo del formulario.
                    cbHileraFecha.Items.Add(ExtraeCampo(Fila.Item("Hilera")))
                Next
            End If

        End If
    End Sub

    ''' <summary>
    ''' Last step of the cascade: lists the active alturas for the selected pasillo and hilera, with
    ''' a blank entry first.
    ''' </summary>
    Private Sub cbHileraFecha_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHileraFecha.SelectedIndexChanged
        Dim dtUbicacion As New DataSet
        Dim CodAlmacen As String
        If moduloAlmacen Then
            cbAlturaFecha.Items.Clear()
            cbAlturaFecha.Items.Add("")

            If dtFiltroAlmacenesFechas.Rows.Count = 1 And TextoNumerico(cbPasilloFecha.SelectedItem) > 0 And TextoNumerico(cbHileraFecha.SelectedItem) > 0 Then
                CodAlmacen = dtFiltroAlmacenesFechas(0).Codigo
                ConsultaSQL("SELECT DISTINCT Alturas.Altura FROM Alturas INNER JOIN Almacenes ON Alturas.NAlmacen = Almacenes.NAlmacen Where Alturas.NAlmacen='" & Replace(CodAlmacen, "'", "''") & "' AND Alturas.NPasillo='" & Replace(cbPasilloFecha.Text, "'", "''") & "'  AND Alturas.Hilera='" & Replace(cbHileraFecha.Text, "'", "''") & "' AND Alturas.Activo='True' Order By Alturas.Altura", dtUbicacion)
                For Each Fila As DataRow In dtUbicacion.Tables(0).Rows
                    ''Cargo en el combo del formulario.
                    cbAlturaFecha.Items.Add(ExtraeCampo(Fila.Item("Altura")))
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Calls FiltrarFecha without arguments, whereas the print menu items pass two Boolean
    ''' arguments.
    ''' </summary>
    Private Sub btnGenerarListaFecha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerarListaFecha.Click
        FiltrarFecha()

    End Sub

    ''' <summary>
    ''' As with the creation dates, showing the panel moves focus to the first date picker.
    ''' </summary>
    Private Sub ckStockEntreFechas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckStockEntreFechas.CheckedChanged
        If (ckStockEntreFechas.Checked) Then
            pStockAFecha.Visible = True
            dtStockFechaDesde.Focus()
        Else
            pStockAFecha.Visible = False
        End If
    End Sub

#End Region

#Region "Control Funciones Globales"

    ''' <summary>
    ''' The table object itself is handed to dlgFiltroMultiple, so the dialog edits
    ''' dtFiltroAlmacenes in place. OK commits those edits with AcceptChanges, and any other result
    ''' rolls them back with RejectChanges, restoring the filter as it was before the dialog opened.
    ''' </summary>
    Private Sub btnBuscarAlmacenes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarAlmacenes.Click
        Dim dlgL As New dlgFiltroMultiple()

        dlgL.dtElementos = dtFiltroAlmacenes
        dlgL.Owner = Me
        ' The title is the enum member name Almacenes followed by " a Filtrar".
        dlgL.Text = dlgBuscador.Buscadores.Almacenes.ToString() & " a Filtrar"
        dlgL.TipoBuscador = dlgBuscador.Buscadores.Almacenes

        If dlgL.ShowDialog() = Windows.Forms.DialogResult.OK Then
            dtFiltroAlmacenes.AcceptChanges()

            ' The label and CargarUbicaciones are only refreshed after a commit, so a cancelled
            ' dialog leaves both as they were.
            lbAlmacenes.Text = CargarReferenciaElementosFiltro(dtFiltroAlmacenes)


            CargarUbicaciones()

        Else
            dtFiltroAlmacenes.RejectChanges()
        End If
    End Sub

    ''' <summary>
    ''' Same flow for the periods tab, using its own table dtFiltroAlmacenesFechas so the two tabs
    ''' filter warehouses independently; on OK, CargarUbicacionesFechas rebuilds the pasillo list.
    ''' </summary>
    Private Sub btnBuscarAlmacenesFechas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarAlmacenesFechas.Click
        Dim dlgL As New dlgFiltroMultiple()

        dlgL.dtElementos = dtFiltroAlmacenesFechas
        dlgL.Owner = Me
        dlgL.Text = dlgBuscador.Buscadores.Almacenes.ToString() & " a Filtrar"
        dlgL.TipoBuscador = dlgBuscador.Buscadores.Almacenes

        If dlgL.ShowDialog() = Windows.Forms.DialogResult.OK Then
            dtFiltroAlmacenesFechas.AcceptChanges()

            lbAlmacenesFechas.Text = CargarReferenciaElementosFiltro(dtFiltroAlmacenesFechas)


            CargarUbicacionesFechas()

        Else
            dtFiltroAlmacenesFechas.RejectChanges()
        End If
    End Sub


    ''' <summary>
    ''' Joins the Referencia of every row with "; " for display: rows A1 and B2 give "A1; B2". An
    ''' empty table gives "&lt;NINGUNO&gt;".
    ''' </summary>
    Private Function CargarReferenciaElementosFiltro(ByVal dt As dsAplicacion.ElementosDataTable) As String
        If dt.Count > 0 Then
            Dim strElementos As String = ""

            For Each Fila As dsAplicacion.ElementosRow In dt
                If strElementos = "" Then
                    strElementos = Fila.Referencia
                Else
                    strElementos = strElementos & "; " & Fila.Referencia
                End If
            Next

            Return strElementos
        Else
            Return "<NINGUNO>"
        End If
    End Function

    ''' <summary>
    ''' Builds a comma-separated list of quoted codes: codes 4 and 7 give "'4', '7'", the shape of
    ''' an SQL IN list. An empty table returns "&lt;NINGUNO&gt;" rather than an empty string, so a
    ''' caller has to check for that value before putting the result into a query.
    ''' </summary>
    Private Function CargarCodigoElementosFiltro(ByVal dt As dsAplicacion.ElementosDataTable) As String
        If dt.Count > 0 Then
            Dim strElementos As String = ""

            For Each Fila As dsAplicacion.ElementosRow In dt
                If strElementos = "" Then
                    strElementos = "'" & Fila.Codigo & "'"
                Else
                    strElementos = strElementos & ", '" & Fila.Codigo & "'"
                End If
            Next

            Return strElementos
        Else
            Return "<NINGUNO>"
        End If

    End Function

    ''' <summary>
    ''' Shows the general tab's location panel while the checkbox is checked.
    ''' </summary>
    Private Sub ckUbicacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckUbicacion.CheckedChanged
        If (ckUbicacion.Checked) Then
            PanelUbicacion.Visible = True
        Else
            PanelUbicacion.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' ckUbicacionFechas is hidden and unchecked by CargarUbicacionesFechas unless exactly one
    ''' warehouse is filtered, so this panel only appears for a single warehouse.
    ''' </summary>
    Private Sub ckUbicacionFechas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckUbicacionFechas.CheckedChanged
        If (ckUbicacionFechas.Checked) Then
            PanelUbicacionFechas.Visible = True
        Else
            PanelUbicacionFechas.Visible = False
        End If
    End Sub

#End Region

#Region "Formularios Combinados"

    Private Sub btnImprimir_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.ButtonClick
    End Sub

    ''' <summary>
    ''' Only the periods tab (index 1) has a valued action, FiltrarFecha(True, True), against True,
    ''' False in the non-valued item. TabControl1_SelectedIndexChanged hides this item on tab 0, and
    ''' any other index does nothing.
    ''' </summary>
    Private Sub ValoradoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValoradoToolStripMenuItem.Click
        Select Case TabControl1.SelectedIndex
            Case 1
                FiltrarFecha(True, True)
        End Select
    End Sub

    ''' <summary>
    ''' Tab 0 prints the general list, and tab 1 generates the periods list without values.
    ''' Other tab indexes do nothing.
    ''' </summary>
    Private Sub NoValoradoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoValoradoToolStripMenuItem.Click
        Select Case TabControl1.SelectedIndex
            Case 0
                Imprimir()
            Case 1
                FiltrarFecha(True, False)
        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Hides the Valorado item on tab 0, where its handler has no case, and shows it on tab 1; any
    ''' other index leaves its visibility unchanged.
    ''' </summary>
    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedIndex = 0 Then
            ValoradoToolStripMenuItem.Visible = False
        ElseIf TabControl1.SelectedIndex = 1 Then
            ValoradoToolStripMenuItem.Visible = True
        End If
    End Sub
End Class
