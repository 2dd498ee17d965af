' Lists article stock movements between two dates, narrowed by optional filters the user turns on
' with check boxes. GenerarTabla builds a SQL WHERE clause from those filters, runs it through
' ConsultaSQL, re-sorts the result in memory by OrdenDatos and fills dgMovimientos. It is called
' on load, on every activation, from the filter button and from column header clicks. The almacén,
' pasillo, hilera and altura combos form a chain: a change in one reloads the next. Each row keeps
' its numeric document type in a cell Tag, and btnVerDocumento uses it to open the matching detail
' form.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.Drawing.Printing

Public Class frmMovimientos
#Region "Declaraciones"
  ''' <summary>
  ''' Sort expression for the DataView in GenerarTabla, built from column Tags by the header click
  ''' handler, such as "Fecha DESC , ID". While it is empty, rows keep the SQL ORDER BY ID order.
  ''' </summary>
  Dim OrdenDatos As String = ""

#End Region

  Private Sub frmMovimientos_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    ' Refilling on every activation means that returning to this MDI child from another form shows
    ' current movements. DoEvents lets the grid repaint straight away.
    GenerarTabla()
    Application.DoEvents()
  End Sub

  Private Sub frmMovimientos_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
    Select Case e.KeyCode
      Case Keys.Escape
        btnCerrar.PerformClick()
      Case Keys.Enter
        Call SendEnter(Me)
      Case Keys.N And e.Control And e.Alt
        ' Flips the global MostrarSeriesOcultas flag and rebuilds the table so the grid reflects
        ' the new setting.
        If Aplicacion.MostrarSeriesOcultas Then
          Aplicacion.MostrarSeriesOcultas = False
        Else
          Aplicacion.MostrarSeriesOcultas = True
        End If
        Call GenerarTabla()
    End Select
  End Sub

  Private Sub frmMovimientos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    ' Both bounds come from the server clock, not the local one. If the server time is 14:37, the
    ' range is 00:00 to 14:37 of that day.
    dtDesde.Value = Format(ObtenerFechaServidor(Nothing), "dd/MM/yyyy 00:00")
    dtHasta.Value = Format(ObtenerFechaServidor(Nothing), "dd/MM/yyyy HH:mm")
    ' Order matters. AsociarDatasetTabla must run before any header click, because sorting reads
    ' the column Tags. CargarAlmacenes must run before GenerarTabla, because the location filter
    ' reads cbAlmacen.
    Call CargarComboTipoDocumento()
    Call CargarConfigModulos()
    CargarAlmacenes()
    Call AsociarDatasetTabla()
    GenerarTabla()
    Me.MdiParent.Focus()
  End Sub

  Private Sub CargarComboTipoDocumento()
    cbTipoDocumento.ValueMember = "key"
    cbTipoDocumento.DisplayMember = "value"
    ' The list holds every TiposDocumentos member, and GenerarTabla puts SelectedValue into the
    ' TipoDocumento condition.
    cbTipoDocumento.DataSource = [Enum].GetValues(GetType(clsDatosArticulo.TiposDocumentos))
  End Sub

  Private Sub CargarConfigModulos()
    ' Each module flag shows or hides the filter panel and grid column that belong to it.
    ' moduloSinTallaColor works the other way round: when it is set, talla and color are hidden.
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
    ' Each Tag names the DataTable column to sort by, so it must match the aliases in
    ' GenerarTabla's SELECT, such as "Operario", "Articulo" and "Ubicacion", rather than the
    ' database column names.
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

  Private Sub frmMovimientos_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    ' Hides the control box again after every resize, including a maximize inside the MDI parent.
    Me.ControlBox = False
  End Sub

  Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
    Me.Close()
  End Sub

  ''' <summary>
  ''' Builds the query from the filter controls, then sorts, binds and converts the document type
  ''' codes to names. Filters left unset stay Nothing, and VB's &amp; joins Nothing as an empty
  ''' string, so only the checked filters reach the SQL.
  ''' </summary>
  Private Sub GenerarTabla()
    Dim dtTodos As New DataTable
    Dim dvOrden As DataView
    Dim dgTipoIva As DataGridViewRow
    Dim whereFiltro, filtroDocumento, filtroArticulo, whereUbicacion, filtroLote, filtroOperario, filtroTipoDocumento, filtroRef, filtroPasillo, filtroHilera, filtroAltura As String
    ' The seconds are fixed so that both whole minutes count. Desde 08:15 becomes 08:15:00 and
    ' Hasta 09:30 becomes 09:30:59. Dates go in as dd/MM/yyyy text, so the server must read that
    ' format.
    Dim whereFiltroFecha As String = " AND Fecha BETWEEN '" & Format(dtDesde.Value, "dd/MM/yyyy HH:mm:00") & "' AND '" & Format(dtHasta.Value, "dd/MM/yyyy HH:mm:59") & "' "

    If chTipoDocumento.Checked Then
      filtroTipoDocumento = " AND TipoDocumento='" & cbTipoDocumento.SelectedValue & "'"
    Else
      filtroTipoDocumento = ""
    End If

    If chDocumento.Checked Then
      ' Doubling quotes keeps a ' typed by the user literal inside the SQL string. The %…%
      ' wrapping matches any substring, so "0012" finds "A-0012-B".
      filtroDocumento = " AND NDocumento LIKE '%" & Replace(txtDocumento.Text, "'", "''") & "%' "
    Else
      filtroDocumento = ""
    End If

    If chArticulo.Checked Then
      ' The reference gets no wildcards, so it must match exactly unless the user types % in it. A
      ' blank reference box applies no reference filter. The name, in contrast, is wrapped in
      ' %…%.
      If txtReferencia.Text <> "" Then
        filtroRef = " AND Articulos.Referencia LIKE '" & Replace(txtReferencia.Text, "'", "''") & "'"
      End If
      filtroArticulo = " AND Articulos.Nombre LIKE '%" & Replace(txtArticulo.Text, "'", "''") & "%'"
    End If

    ' The location filter narrows step by step. The almacén always applies, pasillo only when
    ' above 0, hilera only when a pasillo is chosen, and altura only when a hilera is chosen. A 0
    ' is the blank "any" row added by the Cargar queries. Example: pasillo 3 with hilera 0 filters
    ' by almacén and pasillo only, whatever the altura combo shows.
    If chUbicacion.Checked Then
      whereUbicacion = " AND NAlmacen='" & cbAlmacen.SelectedValue & "'"
      If cbPasillo.SelectedValue > 0 Then
        filtroPasillo = " AND NPasillo='" & cbPasillo.SelectedValue & "'"
        If cbHilera.SelectedValue > 0 Then
          filtroHilera = " AND Hilera='" & cbHilera.SelectedValue & "'"
          If cbAltura.SelectedValue > 0 Then
            filtroAltura = " AND Altura='" & cbAltura.SelectedValue & "'"
          End If
        End If
      End If
    End If

    If chLote.Checked Then
      ' Lot numbers are matched as substrings, with quotes doubled like the other text filters.
      filtroLote = " AND NLote LIKE  '%" & Replace(txtLote.Text, "'", "''") & "%'"
    End If

    If chOperario.Checked Then
      ' Matches on operator name, not number, which is why the search dialog copies Nombre into
      ' txtOperario.
      filtroOperario = " And Operarios.Nombre like '%" & Replace(txtOperario.Text, "'", "''") & "%'"
    Else
      filtroOperario = ""
    End If

    ' Every part starts with AND, so they can be joined in any order after WHERE 1=1.
    whereFiltro = whereFiltroFecha & filtroTipoDocumento & filtroDocumento & filtroOperario & filtroLote & filtroRef & filtroArticulo & whereUbicacion & filtroPasillo & filtroHilera & filtroAltura
    ' The LEFT joins keep movements whose article or operator row is missing, with those names
    ' left NULL. Ubicacion joins the four location parts with dashes, such as "A-3-2-1".
    ' TipoDocumento is cast to varchar so its cell can later hold the enum name as text.
    ConsultaSQL("SELECT MovimientosArticulos.ID, cast(MovimientosArticulos.TipoDocumento as varchar) as TipoDocumento, MovimientosArticulos.NDocumento, MovimientosArticulos.Fecha," & _
                " Operarios.Nombre AS Operario,  Articulos.Referencia, Articulos.Nombre AS Articulo, MovimientosArticulos.Talla, MovimientosArticulos.Color, " & _
                " MovimientosArticulos.NAlmacen + '-' + CAST(MovimientosArticulos.NPasillo AS varchar) + '-' + CAST(MovimientosArticulos.Hilera AS varchar)  + '-' + CAST(MovimientosArticulos.Altura AS varchar) AS Ubicacion," & _
                " MovimientosArticulos.Cantidad, MovimientosArticulos.NLote FROM MovimientosArticulos LEFT OUTER JOIN Articulos ON MovimientosArticulos.NArticulo = Articulos.NArticulo LEFT OUTER JOIN Operarios ON MovimientosArticulos.NOperario = Operarios.NOperario WHERE 1=1 " & _
                whereFiltro & " ORDER BY ID", dtTodos, -1)
    ' Sorting happens here rather than in SQL, so a header click re-sorts by the alias names.
    ' ToTable copies the rows in the sorted order for binding.
    dvOrden = New DataView(dtTodos, "", OrdenDatos, DataViewRowState.CurrentRows)
    ActualizarDatosTabla(dvOrden.ToTable, dgMovimientos, "", 0, False, Nothing)

    ' The raw code is saved in the cell Tag before the Value is replaced by the enum name, because
    ' btnVerDocumento needs the number. Example: Value "1" gives Tag "1" and Value the name of
    ' TiposDocumentos 1.
    For Each dgTipoIva In dgMovimientos.Rows
      dgTipoIva.Cells(cTipoDocumento.Name).Tag = dgTipoIva.Cells(cTipoDocumento.Name).Value
      dgTipoIva.Cells(cTipoDocumento.Name).Value = CType(CInt(dgTipoIva.Cells(cTipoDocumento.Name).Value), clsDatosArticulo.TiposDocumentos).ToString
    Next
  End Sub

  Private Sub chDocumento_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chDocumento.CheckedChanged
    ' Unchecking only hides the box and keeps its text, so the old value comes back if the box is
    ' checked again. Filters take effect on the next GenerarTabla, not when toggled.
    If chDocumento.Checked Then
      txtDocumento.Visible = True
      txtDocumento.Focus()
    Else
      txtDocumento.Visible = False
    End If
  End Sub

  Private Sub txtDocumento_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDocumento.TextChanged
    Call FormatoTextBox(sender, 55)
  End Sub

  Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
    GenerarTabla()
  End Sub

  Private Sub chOperario_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chOperario.CheckedChanged
    If chOperario.Checked Then
      txtOperario.Visible = True
      btnBuscarOperario.Visible = True
      txtOperario.Focus()
    Else
      txtOperario.Visible = False
      btnBuscarOperario.Visible = False
    End If
  End Sub

  Private Sub btnBuscarOperario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarOperario.Click
    ' Opens the operator search. An empty Codigo means no operator was chosen, so the text is left
    ' as it was.
    Dim frmBuscador As New dlgBuscador

    frmBuscador.Owner = Me
    frmBuscador.TipoBuscador = dlgBuscador.Buscadores.Operarios
    frmBuscador.ShowDialog()

    If Not frmBuscador.Codigo = "" Then
      txtOperario.Text = frmBuscador.Nombre
    End If
  End Sub

  Private Sub txtOperario_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtOperario.TextChanged
    Call FormatoTextBox(sender, 55)
  End Sub


  Private Sub dgMovimientos_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgMovimientos.ColumnHeaderMouseClick
    ' The direction flips based on the previous order, whichever column was clicked before, and ID
    ' is added as a tiebreaker. Trace: "" gives "Fecha, ID", a second click gives "Fecha DESC ,
    ' ID", and a third click finds "DESC " and gives "Fecha, ID" again. Clicking Cantidad after
    ' "Fecha, ID" gives "Cantidad DESC , ID".
    If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
      OrdenDatos = dgMovimientos.Columns(e.ColumnIndex).Tag & " DESC , " & dgMovimientos.Columns(cID.Name).Tag
    Else
      OrdenDatos = dgMovimientos.Columns(e.ColumnIndex).Tag & ", " & dgMovimientos.Columns(cID.Name).Tag
    End If
    Call GenerarTabla()
  End Sub

  Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
    Dim frmBuscador As New dlgBuscadorArticulos
    Dim dsDatos As New DataSet
    Dim oArticulo As clsDatosArticulo

    frmBuscador.Owner = Me
    frmBuscador.ShowDialog()

    ' Looks up the chosen article by exact NArticulo and fills both boxes. The reference then
    ' filters as an exact match and the name as a substring match.
    If Not frmBuscador.Codigo = "" Then
      oArticulo = New clsDatosArticulo
      oArticulo.CargarDatosDesdeColumna(frmBuscador.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")
      txtReferencia.Text = oArticulo.Referencia
      txtArticulo.Text = oArticulo.Nombre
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

  Private Sub chArticulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chArticulo.CheckedChanged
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

  Private Sub chLote_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chLote.CheckedChanged
    If chLote.Checked Then
      txtLote.Visible = True
      btnBuscarLote.Visible = True
      txtLote.Focus()
    Else
      txtLote.Visible = False
      btnBuscarLote.Visible = False
    End If
  End Sub

  Private Sub chUbicacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chUbicacion.CheckedChanged
    ' Shows or hides the location combos and their labels together, and focuses the almacén combo
    ' first because the other combos depend on it.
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

  Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
    Call FormatoTextBox(sender, 55)
  End Sub

  Private Sub txtArticulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtArticulo.TextChanged
    Call FormatoTextBox(sender, 55)
  End Sub

  Private Sub cbAlmacen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAlmacen.SelectedIndexChanged
    ' Binding a new DataSource to cbPasillo usually raises its SelectedIndexChanged, which reloads
    ' hileras and then alturas, so changing the almacén resets the whole chain.
    Call CargarPasillos()
  End Sub
  Private Sub CargarPasillos()
    Dim dtConsulta As New DataTable

    ' The UNION adds a first row with Codigo 0 and blank text, which means "any pasillo". ORDER BY
    ' uses Codigo, so values sort as numbers: blank, 1, 2, 10.
    ConsultaSQL("SELECT 0 AS Codigo, '' AS NPasillo UNION SELECT DISTINCT NPasillo AS Codigo, cast(NPasillo as varchar) AS NPasillo FROM Alturas " & _
                "Where NAlmacen='" & cbAlmacen.SelectedValue & "' ORDER BY Codigo", dtConsulta, -1)

    cbPasillo.ValueMember = "Codigo"
    cbPasillo.DisplayMember = "NPasillo"
    cbPasillo.DataSource = dtConsulta
  End Sub
  Private Sub cbPasillo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPasillo.SelectedIndexChanged
    Call CargarHileras()
  End Sub
  Private Sub CargarHileras()
    Dim dtConsulta As New DataTable

    ' Same pattern as CargarPasillos, limited to the selected almacén and pasillo, with a 0 row
    ' that means any hilera.
    ConsultaSQL("SELECT 0 AS Codigo, '' AS Hilera UNION SELECT DISTINCT Hilera AS Codigo, cast(Hilera as varchar) AS Hilera FROM Alturas Where " & _
                "NAlmacen='" & cbAlmacen.SelectedValue & "' AND NPasillo='" & cbPasillo.SelectedValue & "' ORDER BY Codigo", dtConsulta, -1)

    cbHilera.DisplayMember = "Hilera"
    cbHilera.ValueMember = "Codigo"
    cbHilera.DataSource = dtConsulta
  End Sub
  Private Sub cbHilera_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHilera.SelectedIndexChanged
    Call CargarAlturas()
  End Sub
  Private Sub CargarAlturas()
    Dim dtConsulta As New DataTable

    ' Alturas are limited by all three parent selections, and the 0 row means any altura.
    ConsultaSQL("SELECT 0 AS Codigo, '' AS Altura UNION SELECT DISTINCT Altura AS Codigo, cast(Altura as varchar) AS Altura FROM Alturas Where " & _
                "NAlmacen='" & cbAlmacen.SelectedValue & "' AND NPasillo='" & cbPasillo.SelectedValue & "' AND Hilera='" & cbHilera.SelectedValue & "'" & _
                " ORDER BY Codigo", dtConsulta, -1)

    cbAltura.DisplayMember = "Altura"
    cbAltura.ValueMember = "Codigo"
    cbAltura.DataSource = dtConsulta
  End Sub

  Private Sub txtLote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLote.TextChanged
    Call FormatoTextBox(sender, 55)
  End Sub
  Private Sub CargarAlmacenes()
    Dim dtConsulta As New DataTable

    ' Unlike the other location combos, this one has no blank "any" row, so checking chUbicacion
    ' always requires a specific almacén.
    ConsultaSQL("SELECT NAlmacen,Nombre FROM Almacenes Order By NAlmacen", dtConsulta, -1)
    cbAlmacen.ValueMember = "NAlmacen"
    cbAlmacen.DisplayMember = "Nombre"
    cbAlmacen.DataSource = dtConsulta
  End Sub

  Private Sub btnBuscarLote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarLote.Click
    Dim frmBuscador As New dlgBuscador

    frmBuscador.Owner = Me
    ' Opens the lot search. The chosen Codigo is copied in as the lot text, and an empty Codigo
    ' leaves the box unchanged.
    frmBuscador.TipoBuscador = dlgBuscador.Buscadores.LotesArticulos
    frmBuscador.ShowDialog()

    If Not frmBuscador.Codigo = "" Then
      txtLote.Text = frmBuscador.Codigo
    End If
  End Sub

  Private Sub btnVerDocumento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerDocumento.Click
    Dim frmAlbaran As frmDetalleAlbaran
    Dim dlgAlbaran As dlgDetalleAlbaranEntrada
    Dim dlgAlbaranSalidaP As dlgDetalleAlbaranSalidaP
    Dim frmOrdenProduccion As frmDetalleOrdenProduccion

    If dgMovimientos.SelectedRows.Count > 0 Then
      ' Reads the numeric code saved in the Tag by GenerarTabla, because the cell Value now holds
      ' the enum name. Codes 1, 2, 10 and 9 open their own detail forms, and any other code shows
      ' a message.
      Select Case CInt(dgMovimientos.SelectedRows(0).Cells(cTipoDocumento.Name).Tag)
        Case 1
          frmAlbaran = New frmDetalleAlbaran
          frmAlbaran.Text = "Albarán " + dgMovimientos.SelectedRows(0).Cells(cNDocumento.Name).Value
          frmAlbaran.NAlbaranCargar = dgMovimientos.SelectedRows(0).Cells(cNDocumento.Name).Value
          Principal.AbrirForm(frmAlbaran, "Albarán " + dgMovimientos.SelectedRows(0).Cells(cNDocumento.Name).Value)
        Case 2
          ' Codes 2 and 10 both use the "Alb. Sal. Prov." title but open different dialog classes.
          dlgAlbaran = New dlgDetalleAlbaranEntrada
          dlgAlbaran.Text = "Alb. Sal. Prov." + dgMovimientos.SelectedRows(0).Cells(cNDocumento.Name).Value
          dlgAlbaran.NAlbaran = dgMovimientos.SelectedRows(0).Cells(cNDocumento.Name).Value
          Principal.AbrirForm(dlgAlbaran, "Alb. Sal. Prov." + dgMovimientos.SelectedRows(0).Cells(cNDocumento.Name).Value)
        Case 10
          dlgAlbaranSalidaP = New dlgDetalleAlbaranSalidaP
          dlgAlbaranSalidaP.Text = "Alb. Sal. Prov." + dgMovimientos.SelectedRows(0).Cells(cNDocumento.Name).Value
          dlgAlbaranSalidaP.NAlbaran = dgMovimientos.SelectedRows(0).Cells(cNDocumento.Name).Value
          Principal.AbrirForm(dlgAlbaranSalidaP, "Alb. Sal. Prov." + dgMovimientos.SelectedRows(0).Cells(cNDocumento.Name).Value)
        Case 9
          frmOrdenProduccion = New frmDetalleOrdenProduccion
          frmOrdenProduccion.Text = "Orden " + dgMovimientos.SelectedRows(0).Cells(cNDocumento.Name).Value
          frmOrdenProduccion.NOrdenCargar = dgMovimientos.SelectedRows(0).Cells(cNDocumento.Name).Value
          Principal.AbrirForm(frmOrdenProduccion, "Orden " + dgMovimientos.SelectedRows(0).Cells(cNDocumento.Name).Value)
        Case Else
          MsgBox("El registro seleccionado no puede mostrar el documento asociado al mismo", MsgBoxStyle.Information)
      End Select
    Else
      MsgBox("Debe seleccionar un registro", MsgBoxStyle.Information)
    End If
  End Sub

  Private Sub dgMovimientos_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgMovimientos.DoubleClick
    ' A double-click on the grid does the same as the view document button, including its checks
    ' for a selected row.
    btnVerDocumento.PerformClick()
  End Sub
End Class
