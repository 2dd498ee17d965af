''' <summary>
''' Lists rows of MovimientosArticulos, joined to Articulos and Operarios for names, within a date
''' range and optional filters, and opens the document behind a selected row. Each checkbox only
''' shows or hides its inputs. GenerarTabla reads which boxes are checked, builds one query,
''' reorders the result by OrdenDatos and loads it into dgMovimientos. The grid is rebuilt on load,
''' on every activation, from btnFiltrar, from the Ctrl+Alt+N toggle and on each header click. Load
''' sets the column Tags that header sorting relies on, and the cbAlmacen, cbPasillo, cbHilera and
''' cbAltura lists cascade, each choice reloading the next.
''' </summary>
Public Class frmMovimientosTactil

    ''' <summary>
    ''' Sort expression for the DataView in GenerarTabla, written as DataTable column names with "
    ''' DESC" where needed. It keeps its value across reloads, and while it is empty rows stay in
    ''' the query's ORDER BY ID order.
    ''' </summary>
    Dim OrdenDatos As String = ""

    Private Sub frmMovimientosTactil_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' This runs on every activation, so returning to this form from another one requeries with
        ' the current filters.
        GenerarTabla()
        Application.DoEvents()
    End Sub

    Private Sub frmMovimientosTactil_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                btnCerrar.PerformClick()
            Case Keys.Enter
                SendEnter(Me)
            ' With Option Strict off, True converts to -1, so with Ctrl and Alt both held this
            ' expression equals Keys.N and matches an N press; if either is released it becomes
            ' Keys.None.
            Case Keys.N And e.Control And e.Alt
                If Aplicacion.MostrarSeriesOcultas = True Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                ' Reloads the grid after flipping the flag.
                GenerarTabla()
        End Select
    End Sub

    Private Sub frmMovimientosTactil_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' Both ends come from the server clock, so the default range runs from midnight to the
        ' current server minute.
        dtDesde.Value = Format(ObtenerFechaServidor(Nothing), "dd/MM/yyyy 00:00")
        dtHasta.Value = Format(ObtenerFechaServidor(Nothing), "dd/MM/yyyy HH:mm")

        ' The lists are filled before GenerarTabla runs, because GenerarTabla reads their selected
        ' values whenever the matching filter is checked.
        CargarComboTipoDocumento()

        CargarConfigModulos()

        CargarAlmacenes()

        ' Column Tags must be in place before any header click, since
        ' dgMovimientos_ColumnHeaderMouseClick builds OrdenDatos from them.
        AsociarDatasetTabla()

        GenerarTabla()

        Me.MdiParent.Focus()

    End Sub

    Private Sub CargarComboTipoDocumento()
        cbTipoDocumento.ValueMember = "key"
        cbTipoDocumento.DisplayMember = "value"
        ' The items are the enum values themselves, so SelectedValue is a TiposDocumentos member,
        ' and GenerarTabla concatenates it into the TipoDocumento condition.
        cbTipoDocumento.DataSource = System.Enum.GetValues(GetType(clsDatosArticulo.TiposDocumentos))

    End Sub

    ''' <summary>
    ''' Lot, location and size/color columns follow the module flags: pLote and cNLote show only
    ''' with ModuloControlLotes, pUbicacion and cUbicacion only with moduloAlmacen, and cTalla and
    ''' cColor are hidden when moduloSinTallaColor is set.
    ''' </summary>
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
            cTalla.Visible = False
            cColor.Visible = False
        Else
            cTalla.Visible = True
            cColor.Visible = True
        End If
    End Sub

    Private Sub AsociarDatasetTabla()

        ' Each Tag must equal a column name of the DataTable that GenerarTabla builds, including
        ' the aliases Operario, Articulo and Ubicacion, because the DataView sorts by these
        ' strings.
        cID.Tag = "ID"
        cNDocumento.Tag = "NDocumento"
        cTipoDocumento.Tag = "TipoDocumento"
        cFecha.Tag = "Fecha"
        cReferencia.Tag = "Referencia"
        cArticulo.Tag = "Articulo"
        cTalla.Tag = "Talla"
        cColor.Tag = "Color"
        cNLote.Tag = "NLote"
        cUbicacion.Tag = "Ubicacion"
        cOperario.Tag = "Operario"
        cCantidad.Tag = "Cantidad"

    End Sub

    Private Sub frmMovimientosTactil_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Reset on every resize, so the form never shows its control box, and closing goes through
        ' btnCerrar or Escape.
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub



    Private Sub GenerarTabla()
        Dim dtMovimientos As New DataTable
        Dim sql As String
        ' The seconds are fixed at :00 and :59 so both end minutes are fully included: a range of
        ' 08:15 to 09:30 becomes BETWEEN '… 08:15:00' AND '… 09:30:59'.
        Dim sqlFecha As String = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy HH:mm:00") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy HH:mm:59") & "' "
        Dim sqlTipoDocumento As String
        Dim sqlDocumento As String
        Dim sqlOperario As String
        Dim sqlArticulo As String
        Dim sqlNombre As String

        Dim sqlAlmacen As String
        Dim sqlPasillo As String
        Dim sqlHilera As String
        Dim sqlAltura As String
        Dim sqlLote As String

        Dim Dv As DataView
        Dim dt As DataTable
        Dim dg As DataGridView
        Dim Aux As DataGridViewRow

        If chTipoDocumento.Checked Then
            sqlTipoDocumento = " AND TipoDocumento='" & cbTipoDocumento.SelectedValue & "'"
        Else
            sqlTipoDocumento = ""
        End If

        If chDocumento.Checked Then
            sqlDocumento = " AND NDocumento LIKE '%" & txtDocumento.Text.Replace("'", "''") & "%' "
        Else
            sqlDocumento = ""
        End If

        ' Filter strings that are never assigned stay Nothing, which concatenates as an empty
        ' string in the query below. Reference and name are applied together, and an empty box
        ' gives LIKE '%%', which still drops rows whose LEFT JOIN found no article.
        If chArticulo.Checked Then
            sqlArticulo = " AND Articulos.Referencia LIKE '%" & txtReferencia.Text.Replace("'", "''") & "%'"
            sqlNombre = " AND Articulos.Nombre LIKE '%" & txtArticulo.Text.Replace("'", "''") & "%'"
        End If

        ' Location conditions nest: a cbPasillo condition only with a cbAlmacen one, a cbHilera
        ' condition only when the cbPasillo value is above 0, and so on. 0 is the blank first
        ' entry that the Cargar… queries add, so it means any value.
        If chUbicacion.Checked Then
            sqlAlmacen = " AND NAlmacen='" & cbAlmacen.SelectedValue & "'"
            If cbPasillo.SelectedValue > 0 Then
                sqlPasillo = " AND NPasillo='" & cbPasillo.SelectedValue & "'"

                If cbHilera.SelectedValue > 0 Then
                    sqlHilera = " AND Hilera='" & cbHilera.SelectedValue & "'"

                    If cbAltura.SelectedValue > 0 Then
                        sqlAltura = " AND Altura='" & cbAltura.SelectedValue & "'"
                    End If

                End If
            End If
        End If

        If chLote.Checked Then
            sqlLote = " AND NLote LIKE  '%" & txtLote.Text.Replace("'", "''") & "%'"
        End If


        If chOperario.Checked Then
            sqlOperario = " And Operarios.Nombre like '%" & txtOperario.Text.Replace("'", "''") & "%'"
        Else
            sqlOperario = ""
        End If

        ' TipoDocumento is cast to varchar here and turned into an enum name after loading.
        ' Ubicacion joins NAlmacen, NPasillo, Hilera and Altura with '-', so it comes out NULL if
        ' any part is NULL.
        sql = "SELECT MovimientosArticulos.ID, cast(MovimientosArticulos.TipoDocumento as varchar) as TipoDocumento, MovimientosArticulos.NDocumento, " & _
                    "MovimientosArticulos.Fecha, Operarios.Nombre AS Operario,  " & _
                    "Articulos.Referencia, Articulos.Nombre AS Articulo, MovimientosArticulos.Talla, MovimientosArticulos.Color,  " & _
                    "MovimientosArticulos.NAlmacen + '-' + CAST(MovimientosArticulos.NPasillo AS varchar) + '-' + CAST(MovimientosArticulos.Hilera AS varchar)  + '-' + CAST(MovimientosArticulos.Altura AS varchar) AS Ubicacion, " & _
                    "MovimientosArticulos.Cantidad, MovimientosArticulos.NLote " & _
                    "FROM MovimientosArticulos " & _
                    "LEFT OUTER JOIN Articulos " & _
                    "ON MovimientosArticulos.NArticulo = Articulos.NArticulo " & _
                    "LEFT OUTER JOIN Operarios " & _
                    "ON MovimientosArticulos.NOperario = Operarios.NOperario " & _
                    "WHERE 1=1 " & sqlFecha & sqlTipoDocumento & sqlDocumento & sqlOperario & sqlLote & sqlArticulo & sqlNombre & sqlAlmacen & sqlPasillo & sqlHilera & sqlAltura & " ORDER BY ID"

        ConsultaSQL(sql, dtMovimientos, -1)

        ' An empty OrdenDatos applies no sort, so ToTable keeps the ID order from the query.
        Dv = New DataView(dtMovimientos, "", OrdenDatos, DataViewRowState.CurrentRows)

        dt = Dv.ToTable()

        dg = dgMovimientos

        ActualizarDatosTabla(dt, dg, "", 0, False, Nothing)

        dgMovimientos = dg

        ' The numeric type is kept in the cell Tag before Value is replaced by the enum member
        ' name; for example a Value of "1" becomes Tag "1" and the name of member 1.
        ' btnVerDocumento_Click reads the Tag because the displayed Value is no longer a number.
        For Each Aux In dgMovimientos.Rows
            Aux.Cells(cTipoDocumento.Name).Tag = Aux.Cells(cTipoDocumento.Name).Value
            Aux.Cells(cTipoDocumento.Name).Value = CType(CInt(Aux.Cells(cTipoDocumento.Name).Value), clsDatosArticulo.TiposDocumentos).ToString()
        Next

    End Sub

    Private Sub chDocumento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chDocumento.CheckedChanged
        If chDocumento.Checked Then
            txtDocumento.Visible = True
            txtDocumento.Focus()
        Else
            txtDocumento.Visible = False
        End If

    End Sub

    Private Sub txtDocumento_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDocumento.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        GenerarTabla()
    End Sub

    Private Sub chOperario_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chOperario.CheckedChanged
        If chOperario.Checked Then
            txtOperario.Visible = True
            btnBuscarOperario.Visible = True
            txtOperario.Focus()
        Else
            txtOperario.Visible = False
            btnBuscarOperario.Visible = False
        End If
    End Sub

    Private Sub btnBuscarOperario_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarOperario.Click
        Dim frmBuscardorOperarios As New dlgBuscador

        frmBuscardorOperarios.Owner = Me

        frmBuscardorOperarios.TipoBuscador = dlgBuscador.Buscadores.Operarios

        frmBuscardorOperarios.ShowDialog()

        ' An empty Codigo is treated as no choice. Only the name is copied, because the operator
        ' filter is a LIKE on Operarios.Nombre.
        If frmBuscardorOperarios.Codigo <> "" Then
            txtOperario.Text = frmBuscardorOperarios.Nombre
        End If

    End Sub

    Private Sub txtOperario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOperario.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub dgMovimientos_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgMovimientos.ColumnHeaderMouseClick
        ' The direction alternates on every click, whichever column is clicked. Clicking Fecha
        ' three times gives "Fecha, ID", then "Fecha DESC , ID", then "Fecha, ID" again. ID is
        ' always added as a tiebreaker.
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = dgMovimientos.Columns.Item(e.ColumnIndex).Tag & " DESC , " & dgMovimientos.Columns.Item(cID.Name).Tag
        Else
            OrdenDatos = dgMovimientos.Columns.Item(e.ColumnIndex).Tag & ", " & dgMovimientos.Columns.Item(cID.Name).Tag
        End If

        GenerarTabla()
    End Sub

    Private Sub btnBuscarArticulo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim frmBuscarArticulos As New dlgBuscadorArticulos
        Dim dt As New DataSet

        frmBuscarArticulos.Owner = Me

        frmBuscarArticulos.ShowDialog()

        If frmBuscarArticulos.Codigo <> "" Then
            Dim Articulo As New clsDatosArticulo

            ' The article is read by exact NArticulo so that both txtReferencia and txtArticulo
            ' are filled. GenerarTabla then filters on both fields together.
            Articulo.CargarDatosDesdeColumna(frmBuscarArticulos.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")

            txtReferencia.Text = Articulo.Referencia
            txtArticulo.Text = Articulo.Nombre
        End If
    End Sub

    Private Sub chTipoDocumento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chTipoDocumento.CheckedChanged
        If chTipoDocumento.Checked Then
            cbTipoDocumento.Visible = True
            cbTipoDocumento.Focus()
        Else
            cbTipoDocumento.Visible = False
        End If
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
    End Sub

    Private Sub chLote_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chLote.CheckedChanged
        If chLote.Checked Then
            txtLote.Visible = True
            btnBuscarLote.Visible = True
            txtLote.Focus()
        Else
            txtLote.Visible = False
            btnBuscarLote.Visible = False
        End If
    End Sub

    Private Sub chUbicacion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chUbicacion.CheckedChanged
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
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtArticulo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtArticulo.TextChanged
        FormatoTextBox(sender, 55)

    End Sub

    Private Sub cbAlmacen_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbAlmacen.SelectedIndexChanged
        ' Setting cbPasillo.DataSource can raise cbPasillo.SelectedIndexChanged, which chains on
        ' to reload cbHilera and cbAltura in turn.
        CargarPasillos()
    End Sub

    Private Sub CargarPasillos()
        Dim dt As New Data.DataTable

        ' The UNION adds a row with Codigo 0 and blank text, and ORDER BY Codigo keeps it first,
        ' so the default selection means any NPasillo in GenerarTabla.
        ConsultaSQL("SELECT 0 AS Codigo, '' AS NPasillo UNION SELECT DISTINCT NPasillo AS Codigo, cast(NPasillo as varchar) AS NPasillo FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' ORDER BY Codigo", dt, -1)

        cbPasillo.ValueMember = "Codigo"
        cbPasillo.DisplayMember = "NPasillo"
        cbPasillo.DataSource = dt

    End Sub

    Private Sub cbPasillo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPasillo.SelectedIndexChanged
        CargarHileras()
    End Sub

    Private Sub CargarHileras()
        Dim dt As New Data.DataTable

        ' Filters on the current cbAlmacen and cbPasillo values. The 0 / blank row is added as in
        ' CargarPasillos.
        ConsultaSQL("SELECT 0 AS Codigo, '' AS Hilera UNION SELECT DISTINCT Hilera AS Codigo, cast(Hilera as varchar) AS Hilera FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' AND NPasillo='" & cbPasillo.SelectedValue & "' ORDER BY Codigo", dt, -1)

        cbHilera.DisplayMember = "Hilera"
        cbHilera.ValueMember = "Codigo"
        cbHilera.DataSource = dt

    End Sub

    Private Sub cbHilera_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbHilera.SelectedIndexChanged
        CargarAlturas()
    End Sub

    Private Sub CargarAlturas()
        Dim dt As New Data.DataTable

        ' Narrowed by all three parent selections, with the same leading 0 / blank entry that
        ' GenerarTabla treats as any Altura.
        ConsultaSQL("SELECT 0 AS Codigo, '' AS Altura UNION SELECT DISTINCT Altura AS Codigo, cast(Altura as varchar) AS Altura FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' AND NPasillo='" & cbPasillo.SelectedValue & "' AND Hilera='" & cbHilera.SelectedValue & "' ORDER BY Codigo", dt, -1)

        cbAltura.DisplayMember = "Altura"
        cbAltura.ValueMember = "Codigo"
        cbAltura.DataSource = dt
    End Sub

    Private Sub txtLote_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLote.TextChanged
        FormatoTextBox(sender, 55)

    End Sub

    Private Sub CargarAlmacenes()
        Dim dtAlmacen As New Data.DataTable
        ' No blank entry is added, so once the location filter is checked, some NAlmacen is always
        ' applied.
        ConsultaSQL("SELECT NAlmacen,Nombre FROM Almacenes Order By NAlmacen", dtAlmacen, -1)

        cbAlmacen.ValueMember = "NAlmacen"
        cbAlmacen.DisplayMember = "Nombre"
        cbAlmacen.DataSource = dtAlmacen
    End Sub

    Private Sub btnBuscarLote_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarLote.Click
        Dim frmBuscarLotes As New dlgBuscador

        frmBuscarLotes.Owner = Me

        frmBuscarLotes.TipoBuscador = dlgBuscador.Buscadores.LotesArticulos

        frmBuscarLotes.ShowDialog()

        If frmBuscarLotes.Codigo <> "" Then
            ' Unlike the operator search, this copies the returned Codigo, and GenerarTabla
            ' matches it with LIKE on NLote.
            txtLote.Text = frmBuscarLotes.Codigo
        End If


    End Sub

    Private Sub btnVerDocumento_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnVerDocumento.Click


        ' Only the first selected row is used.
        If dgMovimientos.SelectedRows.Count > 0 Then

            ' The type comes from the Tag that GenerarTabla set, since the cell Value now holds
            ' the enum name. Each known type opens its own detail form through
            ' Principal.AbrirForm, keyed by NDocumento, and any other type only shows a message.
            Select Case CType(dgMovimientos.SelectedRows.Item(0).Cells.Item(cTipoDocumento.Name).Tag, clsDatosArticulo.TiposDocumentos)
                Case clsDatosArticulo.TiposDocumentos.Albaran
                    Dim frm As New frmDetalleAlbaran

                    frm.Text = "Albarán " + dgMovimientos.SelectedRows.Item(0).Cells.Item(cNDocumento.Name).Value
                    frm.NAlbaranCargar = dgMovimientos.SelectedRows.Item(0).Cells.Item(cNDocumento.Name).Value

                    Principal.AbrirForm(frm, "Albarán " + dgMovimientos.SelectedRows.Item(0).Cells.Item(cNDocumento.Name).Value)
                Case clsDatosArticulo.TiposDocumentos.albaranentradaproveedor
                    Dim frm As New dlgDetalleAlbaranEntrada

                    frm.Text = "Alb. Sal. Prov." + dgMovimientos.SelectedRows.Item(0).Cells.Item(cNDocumento.Name).Value
                    frm.NAlbaran = dgMovimientos.SelectedRows.Item(0).Cells.Item(cNDocumento.Name).Value

                    Principal.AbrirForm(frm, "Alb. Sal. Prov." + dgMovimientos.SelectedRows.Item(0).Cells.Item(cNDocumento.Name).Value)
                Case clsDatosArticulo.TiposDocumentos.SalidaProveedor
                    Dim frm As New dlgDetalleAlbaranSalidaP

                    frm.Text = "Alb. Sal. Prov." + dgMovimientos.SelectedRows.Item(0).Cells.Item(cNDocumento.Name).Value
                    frm.NAlbaran = dgMovimientos.SelectedRows.Item(0).Cells.Item(cNDocumento.Name).Value

                    Principal.AbrirForm(frm, "Alb. Sal. Prov." + dgMovimientos.SelectedRows.Item(0).Cells.Item(cNDocumento.Name).Value)
                Case clsDatosArticulo.TiposDocumentos.OrdenProduccion
                    Dim frm As New frmDetalleOrdenProduccion

                    frm.Text = "Orden " + dgMovimientos.SelectedRows.Item(0).Cells.Item(cNDocumento.Name).Value
                    frm.NOrdenCargar = dgMovimientos.SelectedRows.Item(0).Cells.Item(cNDocumento.Name).Value

                    Principal.AbrirForm(frm, "Orden " + dgMovimientos.SelectedRows.Item(0).Cells.Item(cNDocumento.Name).Value)

                Case Else
                    MsgBox("El registro seleccionado no puede mostrar el documento asociado al mismo", MsgBoxStyle.Information)
            End Select

        Else
            MsgBox("Debe seleccionar un registro", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub dgMovimientos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgMovimientos.DoubleClick
        ' A double-click goes through the same path as btnVerDocumento, including its check that a
        ' row is selected.
        btnVerDocumento.PerformClick()
    End Sub
End Class
