''' <summary>
''' A Windows Forms screen that lists raw-material stock movements and filters them by date range,
''' document type, document number, material, warehouse location, lot and operator. Almost every
''' filter control only restarts Timer1 through IniciaTimer, and the tick then calls GenerarTabla
''' once. GenerarTabla builds the WHERE clause from the checked filters, adds the sort order kept in
''' OrdenDatos, binds the result to dgMovimientos and swaps numeric document types for enum names.
''' The warehouse, aisle, row and height combos load in a chain, each one filling the next from the
''' Alturas table.
''' </summary>
Public Class frmMovimientosMP

    Dim OrdenDatos As String = ""

    Private Sub frmMovimientosMP_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Pending UI messages are processed before the timer is restarted, so every activation,
        ' including the first show, refreshes the grid after the timer delay.
        Application.DoEvents()
        IniciaTimer()
    End Sub

    Private Sub frmMovimientosMP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                btnCerrar.PerformClick()
            Case Keys.Enter
                SendEnter(Me)
            Case Keys.N And e.Control And e.Alt
                ' Flips the shared MostrarSeriesOcultas flag and regenerates the grid straight
                ' away instead of waiting for the timer.
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else : Aplicacion.MostrarSeriesOcultas = True
                End If
                GenerarTabla()
        End Select
    End Sub

    Private Sub frmMovimientosMP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The From picker starts at midnight of the server's current date, and the To picker
        ' starts at the server's current minute.
        dtDesde.Value = Format(ObtenerFechaServidor(Nothing), "dd/MM/yyyy 00:00")
        dtHasta.Value = Format(ObtenerFechaServidor(Nothing), "dd/MM/yyyy HH:mm")
        CargarComboTipoDocumento()
        ' Lot and location columns are shown only when those modules are enabled, and the colour
        ' column is hidden when the size/colour module is off.
        CargarConfigModulos()
        ' Binding the warehouse list starts the aisle, row and height chain before the grid's
        ' column tags are set.
        CargarAlmacenes()
        AsociarDatasetTabla()
        MdiParent.Focus()
    End Sub
    Private Sub CargarComboTipoDocumento()
        cbTipoDocumento.ValueMember = "key"
        cbTipoDocumento.DisplayMember = "value"
        cbTipoDocumento.DataSource = [Enum].GetValues(GetType(clsMateriasPrimas.TiposDocumentos))
    End Sub

    Private Sub CargarConfigModulos()
        If ModuloControlLotes Then
            pLote.Visible = True
            cNLote.Visible = True
        Else
            pLote.Visible = False
            cNLote.Visible = False
        End If

        If moduloAlmacen Then
            pUbicacion.Visible = True
            cUbicacion.Visible = True
        Else
            pUbicacion.Visible = False
            cUbicacion.Visible = False
        End If

        If moduloSinTallaColor Then
            cColor.Visible = False
        Else
            cColor.Visible = True
        End If
    End Sub
    Private Sub AsociarDatasetTabla()
        ' Each Tag holds the SQL column or alias that the header-click sort writes into ORDER BY.
        ' Materia and Operario are aliases from the SELECT in GenerarTabla, not table columns.
        cID.Tag = "ID"
        cNDocumento.Tag = "NDocumento"
        cTipoDocumento.Tag = "TipoDocumento"
        cFecha.Tag = "Fecha"
        cReferencia.Tag = "Referencia"
        cMateriaP.Tag = "Materia"
        cColor.Tag = "Color"
        cNLote.Tag = "NLote"
        cUbicacion.Tag = "Ubicacion"
        cOperario.Tag = "Operario"
        cCantidad.Tag = "Cantidad"
    End Sub
    Private Sub frmMovimientosMP_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ControlBox = False
    End Sub


    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub GenerarTabla()
        Dim dtTabla As New DataTable
        Dim dtFila As DataGridViewRow

        Dim Consulta, oFecha, oTipoDocumento, oNDocumento, oOperario, oLote, oArticulo, oMateria, oAlmacen, oPasillo, oHilera, oAltura As String

        ' The pickers work to the minute, so the range is widened to whole minutes. For example, a
        ' To value of 14:30 keeps movements up to 14:30:59.
        oFecha = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy HH:mm:00") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy HH:mm:59") & "' "

        If chTipoDocumento.Checked Then
            oTipoDocumento = " AND TipoDocumento='" & cbTipoDocumento.SelectedValue & "'"
        Else : oTipoDocumento = ""
        End If
        If chDocumento.Checked Then
            ' Doubling single quotes keeps a typed apostrophe inside the SQL literal, so O'Brien
            ' is sent as O''Brien.
            oNDocumento = " AND NDocumento LIKE '%" + txtDocumento.Text.Replace("'", "''") + "%' "
        Else : oNDocumento = ""
        End If
        ' Filter strings that are never assigned stay Nothing, and VB's & treats Nothing as an
        ' empty string, so an unchecked filter adds nothing to the query.
        If chArticulo.Checked Then
            oArticulo = " AND MateriasPrimas.Referencia LIKE '%" & txtReferencia.Text.Replace("'", "''") & "%'"
            oMateria = " AND MateriasPrimas.Nombre LIKE '%" & txtArticulo.Text.Replace("'", "''") & "%'"
        End If
        If chUbicacion.Checked Then
            oAlmacen = " AND NAlmacen='" & cbAlmacen.SelectedValue & "'"
            ' A code of 0 is the blank "any" row that the Cargar routines add. Each deeper level
            ' is applied only when the level above it has a real value, so picking a row under a
            ' blank aisle is ignored.
            If cbPasillo.SelectedValue > 0 Then
                oPasillo = " AND NPasillo='" & cbPasillo.SelectedValue & "'"
                If cbHilera.SelectedValue > 0 Then
                    oHilera = " AND Hilera='" & cbHilera.SelectedValue & "'"
                    If cbAltura.SelectedValue > 0 Then
                        oAltura = " AND Altura='" & cbAltura.SelectedValue & "'"
                    End If
                End If
            End If
        End If

        If chLote.Checked Then
            oLote = " AND NLote LIKE  '%" + txtLote.Text.Replace("'", "''") + "%'"
        End If

        If chOperario.Checked Then
            oOperario = " And Operarios.Nombre like '%" & txtOperario.Text.Replace("'", "''") & "%'"
        Else : oOperario = ""
        End If


        Consulta = oFecha & oTipoDocumento & oNDocumento & oOperario & oLote & oArticulo & oMateria & oAlmacen & oPasillo & oHilera & oAltura
        ' OrdenDatos must come last because ORDER BY follows all the WHERE conditions.
        If OrdenDatos <> "" Then Consulta = Consulta & " ORDER BY " & OrdenDatos
        ' WHERE 1=1 lets every filter fragment begin with AND. The LEFT joins keep movements whose
        ' material or operator has no match. TipoDocumento is cast to varchar so the column can
        ' later hold the enum name text.
        ConsultaSQL("SELECT MovimientosMateriasPrimas.ID, cast(MovimientosMateriasPrimas.TipoDocumento as varchar) as TipoDocumento, MovimientosMateriasPrimas.NDocumento, MovimientosMateriasPrimas.Fecha, Operarios.Nombre AS Operario,  MateriasPrimas.Referencia, MateriasPrimas.Nombre AS Materia,  MovimientosMateriasPrimas.Color,  MovimientosMateriasPrimas.NAlmacen + '-' + CAST(MovimientosMateriasPrimas.NPasillo AS varchar) + '-' + CAST(MovimientosMateriasPrimas.Hilera AS varchar)  + '-' + CAST(MovimientosMateriasPrimas.Altura AS varchar) AS Ubicacion, MovimientosMateriasPrimas.Cantidad, MovimientosMateriasPrimas.NLote FROM MovimientosMateriasPrimas " & _
        "LEFT OUTER JOIN MateriasPrimas ON MovimientosMateriasPrimas.NMateriaPrima = MateriasPrimas.NMateriaPrima " & _
        "LEFT OUTER JOIN Operarios ON MovimientosMateriasPrimas.NOperario = Operarios.NOperario " & _
        "WHERE 1=1 " & Consulta, dtTabla, -1)

        dgMovimientos.DataSource = dtTabla

        ' Cargar Tipo de Documento
        For Each dtFila In dgMovimientos.Rows
            ' Each row's numeric document type is replaced by the enum member name with that
            ' value, so a stored 2 shows the name of the member whose value is 2.
            dtFila.Cells(cTipoDocumento.Name).Value = CType(CInt(dtFila.Cells(cTipoDocumento.Name).Value), clsDatosArticulo.TiposDocumentos).ToString
        Next
    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
        IniciaTimer()
    End Sub

    Private Sub dtDesde_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtDesde.ValueChanged
        IniciaTimer()
    End Sub
    Private Sub dtHasta_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtHasta.ValueChanged
        IniciaTimer()
    End Sub
    Private Sub chDocumento_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chDocumento.CheckedChanged
        If chDocumento.Checked Then
            txtDocumento.Visible = True
            txtDocumento.Focus()
        Else : txtDocumento.Visible = False
        End If
        IniciaTimer()
    End Sub
    Private Sub txtDocumento_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDocumento.TextChanged
        FormatoTextBox(sender, 55)
        IniciaTimer()
    End Sub
    Private Sub chFacturacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IniciaTimer()
    End Sub
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        GenerarTabla()
    End Sub
    Private Sub IniciaTimer()
        ' Stopping and starting again resets the countdown, so a burst of typing or clicks causes
        ' a single query one interval after the last change.
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is stopped before querying, so each restart gives exactly one refresh instead
        ' of a repeating one.
        Timer1.Stop()
        Timer1.Enabled = False
        GenerarTabla()
    End Sub

    Private Sub chOperario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chOperario.CheckedChanged
        ' Showing or hiding the input only changes visibility. The filter itself is controlled by
        ' the checkbox state read in GenerarTabla.
        If chOperario.Checked Then
            txtOperario.Visible = True
            btnBuscarOperario.Visible = True
            txtOperario.Focus()
        Else : txtOperario.Visible = False
            btnBuscarOperario.Visible = False
        End If
        IniciaTimer()
    End Sub
    Private Sub btnBuscarOperario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOperario.Click
        Dim oDlg As New dlgBuscador
        oDlg.Owner = Me

        oDlg.TipoBuscador = dlgBuscador.Buscadores.Operarios
        oDlg.ShowDialog()

        ' An empty Codigo leaves the filter unchanged. Otherwise the chosen operator's name
        ' becomes the text that the query matches with LIKE on Operarios.Nombre.
        If oDlg.Codigo <> "" Then
            txtOperario.Text = oDlg.Nombre
            IniciaTimer()
        End If
    End Sub
    Private Sub txtOperario_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOperario.TextChanged
        FormatoTextBox(sender, 55)
        IniciaTimer()
    End Sub

    Private Sub dgMovimientos_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgMovimientos.ColumnHeaderMouseClick
        ' The direction toggles on each header click, whatever column is clicked. If the current
        ' order is ascending, the next click sorts descending, and otherwise it sorts ascending.
        ' For example, clicking Fecha three times gives "Fecha, ID", then "Fecha DESC , ID", then
        ' "Fecha, ID". ID is added as a tie-breaker.
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = dgMovimientos.Columns(e.ColumnIndex).Tag & " DESC , " & dgMovimientos.Columns(cID.Name).Tag
        Else
            OrdenDatos = dgMovimientos.Columns(e.ColumnIndex).Tag & ", " & dgMovimientos.Columns(cID.Name).Tag
        End If
        GenerarTabla()
    End Sub

    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim oDlg As New dlgBuscador
        Dim oDs As New DataSet

        oDlg.Owner = Me
        oDlg.TipoBuscador = dlgBuscador.Buscadores.MateriasPrimas
        oDlg.ShowDialog()

        If oDlg.Codigo <> "" Then
            Dim oDt As New DataTable
            ' The code is matched as a prefix, and discontinued materials (Descatalogado not null
            ' and not '0') are excluded. Only the first row by NMateriaPrima is used.
            ConsultaSQL("SELECT * FROM MateriasPrimas WHERE NMateriaPrima LIKE '" & oDlg.Codigo.Replace("'", "''") & "%' AND isnull(Descatalogado,'0')='0' ORDER BY NMateriaPrima", oDt, -1)
            If oDt.Rows.Count > 0 Then
                ' Both the reference and the name are filled in, and each becomes its own LIKE
                ' filter when the article filter is checked.
                txtReferencia.Text = ExtraeCampo(oDt.Rows(0).Item("Referencia"), "", "dd/MM/yy")
                txtArticulo.Text = ExtraeCampo(oDt.Rows(0).Item("Nombre"), "", "dd/MM/yy")
                IniciaTimer()
            End If
        End If
    End Sub

    Private Sub chTipoDocumento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chTipoDocumento.CheckedChanged
        If chTipoDocumento.Checked Then
            cbTipoDocumento.Visible = True
            ' The combo's current selection applies as soon as the checkbox is ticked, because the
            ' timer is restarted below.
            cbTipoDocumento.Focus()
        Else : cbTipoDocumento.Visible = False
        End If
        IniciaTimer()
    End Sub

    Private Sub chArticulo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chArticulo.CheckedChanged
        If chArticulo.Checked Then
            txtReferencia.Visible = True
            txtArticulo.Visible = True
            btnBuscarArticulo.Visible = True
            txtReferencia.Focus()
        Else
            txtReferencia.Visible = False
            txtArticulo.Visible = False
            btnBuscarArticulo.Visible = False
        End If
        IniciaTimer()
    End Sub

    Private Sub chLote_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chLote.CheckedChanged
        If chLote.Checked Then
            txtLote.Visible = True
            txtLote.Focus()
        Else : txtLote.Visible = False
        End If
        IniciaTimer()
    End Sub

    Private Sub chUbicacion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chUbicacion.CheckedChanged
        ' Three labels are shown and hidden together with the four location combos.
        If chUbicacion.Checked Then
            cbAlmacen.Visible = True
            cbPasillo.Visible = True
            cbHilera.Visible = True
            cbAltura.Visible = True
            Label5.Visible = True
            Label7.Visible = True
            Label9.Visible = True
            cbAlmacen.Focus()
        Else
            cbAlmacen.Visible = False
            cbPasillo.Visible = False
            cbHilera.Visible = False
            cbAltura.Visible = False
            Label5.Visible = False
            Label7.Visible = False
            Label9.Visible = False
        End If
        IniciaTimer()
    End Sub
    Private Sub cbTipoDocumento_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoDocumento.SelectedIndexChanged
        IniciaTimer()
    End Sub
    Private Sub txtReferencia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        FormatoTextBox(sender, 55)
        IniciaTimer()
    End Sub

    Private Sub txtArticulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtArticulo.TextChanged
        FormatoTextBox(sender, 55)
        IniciaTimer()
    End Sub

    Private Sub cbAlmacen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAlmacen.SelectedIndexChanged
        ' Reloading aisles replaces the aisle combo's DataSource. That resets its selection and
        ' runs its handler, which then reloads rows and heights in turn.
        CargarPasillos()
    End Sub
    Private Sub CargarPasillos()
        Dim oDt As New DataTable
        ' The UNION adds a blank row with code 0 that means any aisle. Sorting by Codigo puts it
        ' ahead of the positive aisle codes, so it becomes the default selection.
        ConsultaSQL("SELECT 0 AS Codigo, '' AS NPasillo UNION SELECT DISTINCT NPasillo AS Codigo, cast(NPasillo as varchar) AS NPasillo FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' ORDER BY Codigo", oDt, -1)
        cbPasillo.ValueMember = "Codigo"
        cbPasillo.DisplayMember = "NPasillo"
        cbPasillo.DataSource = oDt
    End Sub

    Private Sub cbPasillo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPasillo.SelectedIndexChanged
        CargarHileras()
    End Sub
    Private Sub CargarHileras()
        Dim oDt As New DataTable
        ' Rows are limited to the selected warehouse and aisle. The same code-0 blank entry marks
        ' "any row".
        ConsultaSQL("SELECT 0 AS Codigo, '' AS Hilera UNION SELECT DISTINCT Hilera AS Codigo, cast(Hilera as varchar) AS Hilera FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' AND NPasillo='" & cbPasillo.SelectedValue & "' ORDER BY Codigo", oDt, -1)
        cbHilera.DisplayMember = "Hilera"
        cbHilera.ValueMember = "Codigo"
        cbHilera.DataSource = oDt
    End Sub

    Private Sub cbHilera_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbHilera.SelectedIndexChanged
        CargarAlturas()
    End Sub
    Private Sub CargarAlturas()
        Dim oDt As New DataTable
        ' Heights are limited to the selected warehouse, aisle and row. The code-0 blank entry
        ' again marks "any height".
        ConsultaSQL("SELECT 0 AS Codigo, '' AS Altura UNION SELECT DISTINCT Altura AS Codigo, cast(Altura as varchar) AS Altura FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' AND NPasillo='" & cbPasillo.SelectedValue & "' AND Hilera='" & cbHilera.SelectedValue & "' ORDER BY Codigo", oDt, -1)
        cbAltura.DisplayMember = "Altura"
        cbAltura.ValueMember = "Codigo"
        cbAltura.DataSource = oDt
    End Sub

    Private Sub txtLote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLote.TextChanged
        FormatoTextBox(sender, 55)
        IniciaTimer()
    End Sub
    Private Sub CargarAlmacenes()
        Dim oDt As New DataTable
        ' The warehouse combo has no blank entry, so the location filter always names one
        ' warehouse when it is checked.
        ConsultaSQL("SELECT NAlmacen,Nombre FROM Almacenes Order By NAlmacen", oDt, -1)
        cbAlmacen.ValueMember = "NAlmacen"
        cbAlmacen.DisplayMember = "Nombre"
        cbAlmacen.DataSource = oDt
    End Sub

    Private Sub cbAltura_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAltura.SelectedIndexChanged
        ' This is the only step in the location chain that restarts the timer. Aisle and row
        ' changes reach it through the reload of the height list.
        IniciaTimer()
    End Sub
End Class
