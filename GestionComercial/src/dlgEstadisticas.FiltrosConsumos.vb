' Partial form class holding the filter logic for two statistics views: article consumption and
' monthly client sales. Check boxes show or hide each filter's inputs. The country, province and
' town combos cascade, and a new selection above reloads the list below it. Search dialogs fill
' the name boxes. Filtrar turns the checked filters into SQL fragments, runs a grouped quantity
' query into lstConsumos and writes the summed quantity to lbTotal. The monthly sales filters work
' the same way through the controls suffixed 2, and btnFiltrar5 runs their loaders.
Partial Public Class dlgEstadisticas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shown and hidden by chCliente2 together with txtNombre2 on the monthly sales view.
    ''' </summary>
    Friend WithEvents btnBuscarCliente As System.Windows.Forms.Button
    ''' <summary>
    ''' Shown and hidden by CheckBox2 together with txtNombre on the consumption view.
    ''' </summary>
    Friend WithEvents btnBuscarCli As System.Windows.Forms.Button

#Region "Filtros de Consumos Articulos y Ventas Mensuales Clientes"

    ''' <summary>
    ''' Rebuilds the town list for the country and province now selected in cbPais and cbProvincia,
    ''' so it must run after both combos hold their final values.
    ''' </summary>
    Private Sub CargarComboPoblaciones()
        Dim dstPoblaciones As New DataSet
        Dim laPoblacion As DataRow

        ' BeginUpdate/EndUpdate stop the combo repainting once per added item while the list is
        ' rebuilt.
        cbPoblacion.BeginUpdate()
        cbPoblacion.Items.Clear()
        ' The codes are read from the end of each combo's display text: the last 3 characters of a
        ' country item ("Name - ABC" gives "ABC") and the last 2 of a province item. Quotes are
        ' doubled so they stay inside the SQL string literal.
        ConsultaSQL("SELECT * FROM Poblaciones WHERE NPais='" & Replace(Strings.Right(cbPais.Text, 3), "'", "''") & "' AND NProvincia='" & Replace(Strings.Right(cbProvincia.Text, 2), "'", "''") & "' ORDER BY Nombre", dstPoblaciones)
        ' Index 0 is always the "<NINGUNO>" entry, and every handler here treats SelectedIndex 0
        ' as no choice made.
        cbPoblacion.Items.Add("<NINGUNO>")
        For Each laPoblacion In dstPoblaciones.Tables(0).Rows 'Mientras haya Poblaciones
            ' Items read "Nombre - CPostal - Codigo". Filtrar takes the last 5 characters as the
            ' town code, so "Town - 12345 - 00042" yields "00042", which only works if codes fill
            ' exactly that width.
            cbPoblacion.Items.Add(laPoblacion("Nombre") & " - " & laPoblacion("CPostal") & " - " & laPoblacion("Codigo"))

        Next
        cbPoblacion.SelectedIndex = 0
        cbPoblacion.EndUpdate()
    End Sub
    ''' <summary>
    ''' Fills cbPais the same way, with the code as the final 3 characters of each item, and selects
    ''' "&lt;NINGUNO&gt;" first.
    ''' </summary>
    Private Sub CargarComboPaises()
        Dim dstPaises As New DataSet
        Dim lPais As DataRow
        cbPais.BeginUpdate()
        cbPais.Items.Clear()
        ConsultaSQL("SELECT * FROM Paises ORDER BY Nombre", dstPaises)
        cbPais.Items.Add("<NINGUNO>")
        For Each lPais In dstPaises.Tables(0).Rows 'Mientras haya Paises
            cbPais.Items.Add(lPais("Nombre") & " - " & lPais("Codigo"))
        Next
        cbPais.SelectedIndex = 0
        cbPais.EndUpdate()
    End Sub
#Region "Consumos Articulos"
    ''' <summary>
    ''' Typing in the province combo goes to RellenaCombo only once a real country is chosen.
    ''' Otherwise a message is shown and e.Handled stays False, so the key is not suppressed.
    ''' </summary>
    Private Sub cbProvincia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbProvincia.KeyPress
        If cbPais.SelectedIndex > 0 Then
            e.Handled = RellenaCombo(cbProvincia, Asc(e.KeyChar))
        Else
            MsgBox("Debe escoger primero un País para poder escoger la Provincia", vbInformation)
        End If

    End Sub

    ''' <summary>
    ''' Any province change, including a reset to index 0, reloads the towns so they always match
    ''' the current country and province.
    ''' </summary>
    Private Sub cbProvincia_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbProvincia.SelectedIndexChanged
        CargarComboPoblaciones()
    End Sub

    ''' <summary>
    ''' Same guard one level down: a province must be selected before typing is passed to
    ''' RellenaCombo for the town list.
    ''' </summary>
    Private Sub cbPoblacion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPoblacion.KeyPress
        If cbProvincia.SelectedIndex > 0 Then
            e.Handled = RellenaCombo(cbPoblacion, Asc(e.KeyChar))
        Else
            MsgBox("Debe escoger primero una provincia para poder escoger la población", vbInformation)
        End If

    End Sub

    Private Sub cbPoblacion_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPoblacion.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Shows the client name box and its search button only while the client filter is checked;
    ''' Filtrar reads the same check box.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked = True Then
            txtNombre.Visible = True
            btnBuscarCli.Visible = True
        Else
            txtNombre.Visible = False
            btnBuscarCli.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Showing the representative filter also moves focus to its text box so the user can type at
    ''' once.
    ''' </summary>
    Private Sub chRepresentante_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chRepresentante.CheckedChanged
        If chRepresentante.Checked = True Then
            txtRepresentante.Visible = True
            btnBuscarRepresentante.Visible = True
            txtRepresentante.Focus()
        Else
            txtRepresentante.Visible = False
            btnBuscarRepresentante.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opens the shared search dialog in representative mode modally. Only when a Codigo comes back
    ''' is its Nombre copied in; an empty Codigo leaves the box unchanged.
    ''' </summary>
    Private Sub btnBuscarRepresentante_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        Dim MiBuscador As New dlgBuscador
        MiBuscador.Owner = Me
        MiBuscador.TipoBuscador = dlgBuscador.Buscadores.Representantes
        MiBuscador.ShowDialog()
        If MiBuscador.Codigo <> "" Then txtRepresentante.Text = MiBuscador.Nombre

    End Sub

    ''' <summary>
    ''' Shows the article name box and search button together and focuses the box when checked.
    ''' </summary>
    Private Sub chNombreArt_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chNombreArt.CheckedChanged
        If chNombreArt.Checked = True Then
            txtNombreArt.Visible = True
            btnBuscarArt.Visible = True
            txtNombreArt.Focus()
        Else
            txtNombreArt.Visible = False
            btnBuscarArt.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Article search uses its own dialog; the chosen Nombre feeds the LIKE filter built in
    ''' Filtrar.
    ''' </summary>
    Private Sub btnBuscarArt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarArt.Click
        Dim MiBuscador As New dlgBuscadorArticulos
        MiBuscador.Owner = Me
        MiBuscador.ShowDialog()
        If MiBuscador.Codigo <> "" Then txtNombreArt.Text = MiBuscador.Nombre
    End Sub

    ''' <summary>
    ''' Shows the dtDesde2/dtHasta2 range pickers and their labels only while the date filter is
    ''' checked.
    ''' </summary>
    Private Sub chFechaInicio_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chFechaInicio.CheckedChanged
        If chFechaInicio.Checked = True Then
            dtDesde2.Visible = True
            dtHasta2.Visible = True
            Label33.Visible = True
            Label26.Visible = True
            dtDesde2.Focus()
        Else
            dtDesde2.Visible = False
            dtHasta2.Visible = False
            Label33.Visible = False
            Label26.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Retitles column 1 because the detailed mode puts client header rows in that column alongside
    ''' article names.
    ''' </summary>
    Private Sub chDetalleCliente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chDetalleCliente.CheckedChanged
        If chDetalleCliente.Checked = True Then
            lstConsumos.Columns(1).Text = "Articulo/Cliente"
        Else
            lstConsumos.Columns(1).Text = "Articulo"
        End If
    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Filtrar()
    End Sub
    ''' <summary>
    ''' Builds one AND fragment per checked filter and joins them in condicion_filtro. It picks the
    ''' invoice-type clause from tipo, then runs either the per-client or the per-article grouped
    ''' query. Rows are loaded into lstConsumos and their quantities summed into lbTotal.
    ''' </summary>
    Private Sub Filtrar()
        Dim dstConsumos As New DataSet
        Dim LineaConsumo As DataRow
        Dim condicion_filtro As String
        Dim condicion_fecha As String
        Dim condicion_cliente As String
        Dim condicion_poblacion As String
        Dim condicion_representante As String
        Dim condicion_articulo As String
        Dim filtros As String
        Dim tipo_fact As String
        Dim cantidad As Double
        Dim Cliente_Anterior As String
        Dim ImporteTotal As Double

        ' The client filter matches any name containing the text. An empty box yields LIKE '%%',
        ' which matches every non-null client name.
        If CheckBox2.Checked = True Then 'Filtro por Cliente
            condicion_cliente = " AND Clientes.Nombre like '%" & Replace(txtNombre.Text, "'", "''") & "%'"
            filtros &= "Cliente :" & txtNombre.Text & vbNewLine
        Else
            condicion_cliente = ""
        End If

        ' Each location level adds a clause only when its combo is past "<NINGUNO>", so filtering
        ' by country alone or by country plus province is possible.
        If chPoblacion.Checked = True Then
            If cbPais.SelectedIndex > 0 Then
                condicion_poblacion = " AND Clientes.NPais ='" & Replace(Strings.Right(cbPais.Text, 3), "'", "''") & "' "
            End If
            If cbProvincia.SelectedIndex > 0 Then
                condicion_poblacion &= " AND Clientes.NProvincia ='" & Replace(Strings.Right(cbProvincia.Text, 2), "'", "''") & "' "
            End If
            If cbPoblacion.SelectedIndex > 0 Then
                condicion_poblacion &= " AND Clientes.NPoblacion ='" & Replace(Strings.Right(cbPoblacion.Text, 5), "'", "''") & "' "
            End If
        Else
            condicion_poblacion = ""
        End If

        If chRepresentante.Checked = True Then 'Filtro por Representante
            ' The CP850_CI_AI collation makes the match case- and accent-insensitive, so "jose"
            ' also finds "José".
            condicion_representante = " AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtRepresentante.Text, "'", "''") & "%'"
            filtros &= "Representante :" & txtRepresentante.Text
        Else
            condicion_representante = ""
        End If

        ' The article filter is skipped when its box is empty even if checked, unlike the client
        ' filter.
        If chNombreArt.Checked = True And txtNombreArt.Text <> "" Then 'Filtro por Articulo
            condicion_articulo = " AND Articulos.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtNombreArt.Text, "'", "''") & "%'"
            filtros &= " Articulo " & txtNombreArt.Text & vbNewLine
        Else
            condicion_articulo = ""
        End If

        If chFechaInicio.Checked = True Then 'Filtro por rango de fechas
            ' BETWEEN includes both ends of the range, so invoices dated exactly on either
            ' picker's day are counted.
            condicion_fecha = " AND Facturas.Fecha BETWEEN '" & Format(dtDesde2.Value, "dd/MM/yyyy") & "' AND '" & Format(dtHasta2.Value, "dd/MM/yyyy") & "' "
            filtros &= " Entre el " & Format(dtDesde.Value, "dd/MM/yyyy") & " y el " & Format(dtHasta.Value, "dd/MM/yyyy")
        Else
            condicion_fecha = ""
        End If

        ' Every fragment begins with " AND ", which is why both queries start their WHERE with
        ' 1=1.
        condicion_filtro = condicion_articulo & condicion_fecha & condicion_cliente & condicion_representante & condicion_poblacion

        ' Case 0 excludes invoices whose number starts with 'P' and case 1 keeps only those. Case
        ' 2 adds nothing; for any other value tipo_fact stays Nothing and concatenates as an empty
        ' string.
        Select Case tipo
            Case 0
                tipo_fact = " and (LEFT(Facturas.NFactura, 1) <> 'P') "
            Case 1
                tipo_fact = " and (LEFT(Facturas.NFactura, 1) = 'P') "

            Case 2
                tipo_fact = ""
        End Select
        ' The sorter is removed before filling because a ListView with ListViewItemSorter set
        ' places each added item in sorted position. That would scatter the client headers and
        ' separators away from their rows.
        lstConsumos.ListViewItemSorter = Nothing
        lstConsumos.Items.Clear()

        If chDetalleCliente.Checked Then

            ' Tallas is joined on both the size and the article's size group, so Tallas.Orden
            ' gives each size's place in that article's own group. Orden is in GROUP BY so ORDER
            ' BY may use it. ISNULL turns missing size or colour into a single space.
            ConsultaSQL("SELECT Clientes.Nombre AS Cliente, DetalleFactura.NArticulo,Articulos.Referencia,Articulos.Nombre AS Art, isNull(DetalleFactura.Talla,' ') As Tal ,isNull(DetalleFactura.Color,' ') As Col ,SUM(Cantidad) AS Cant" & _
            " FROM         DetalleFactura INNER JOIN " & _
                      " Facturas ON DetalleFactura.NFactura = Facturas.NFactura INNER JOIN " & _
                      " Tallas ON DetalleFactura.Talla = Tallas.Talla INNER JOIN" & _
                      " Clientes ON Facturas.NCliente = Clientes.NCliente LEFT OUTER JOIN " & _
                      " Representantes ON Facturas.NRepresentante = Representantes.NRepresentante RIGHT OUTER JOIN " & _
                      " Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo AND Tallas.NGrupoTallas = Articulos.NGrupoTallas " & _
            " WHERE  1=1 " & tipo_fact & condicion_filtro & _
            " Group By Clientes.Nombre,Articulos.Nombre,Articulos.Referencia,DetalleFactura.NArticulo,DetalleFactura.Talla,DetalleFactura.Color,Tallas.Orden" & _
            " Order By Clientes.Nombre, DetalleFactura.NArticulo,DetalleFactura.Color,Tallas.Orden ", dstConsumos)
            ' Rows arrive sorted by client, so a change of client name marks the start of a new
            ' block.
            For Each LineaConsumo In dstConsumos.Tables(0).Rows 'Mientras haya consumos
                If ExtraeCampo(LineaConsumo("Cliente"), "", "dd/MM/yy") <> Cliente_Anterior Then
                    ' Cliente_Anterior starts as Nothing, which VB compares equal to "". No blank
                    ' separator is added before the first client, only between blocks.
                    If Cliente_Anterior <> "" Then
                        lstConsumos.Items.Add("")
                        lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add("")
                        lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add("")
                        lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add("")
                        lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add("")
                    End If
                    ' Header row with the client name in column 1, coloured PowderBlue. For rows
                    ' A, A, B the list becomes: header A, A row, A row, blank, header B, B row.
                    lstConsumos.Items.Add("")
                    lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add(ExtraeCampo(LineaConsumo("Cliente"), "", "dd/MM/yy"))
                    lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add("")
                    lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add("")
                    lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add("")
                    lstConsumos.Items(lstConsumos.Items.Count - 1).BackColor = Color.PowderBlue
                End If
                Cliente_Anterior = ExtraeCampo(LineaConsumo("Cliente"), "", "dd/MM/yy")
                lstConsumos.Items.Add(ExtraeCampo(LineaConsumo("Referencia"), "", "dd/MM/yy"))
                lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add(ExtraeCampo(LineaConsumo("Art"), "", "dd/MM/yy"))
                lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add(ExtraeCampo(LineaConsumo("Tal"), "", "dd/MM/yy"))
                lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add(ExtraeCampo(LineaConsumo("Col"), "", "dd/MM/yy"))
                ' The quantity is displayed with the "#,##0.00" format, and the same value is then
                ' added to the running total.
                lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(LineaConsumo("Cant"), 0, "dd/MM/yy"), "#,##0.00"))
                cantidad = ExtraeCampo(LineaConsumo("Cant"), 0, "dd/MM/yy")
                ImporteTotal += cantidad
            Next

        Else
            ' Same joins and filters without the client column, so quantities are summed per
            ' article, size and colour across all matching clients.
            ConsultaSQL("SELECT DetalleFactura.NArticulo,Articulos.Referencia,Articulos.Nombre AS Art, isNull(DetalleFactura.Talla,' ') As Tal ,isNull(DetalleFactura.Color,' ') As Col ,SUM(Cantidad) AS Cant" & _
            " FROM         DetalleFactura INNER JOIN " & _
                      " Facturas ON DetalleFactura.NFactura = Facturas.NFactura INNER JOIN " & _
                      " Tallas ON DetalleFactura.Talla = Tallas.Talla INNER JOIN" & _
                      " Clientes ON Facturas.NCliente = Clientes.NCliente LEFT OUTER JOIN " & _
                      " Representantes ON Facturas.NRepresentante = Representantes.NRepresentante RIGHT OUTER JOIN " & _
                      " Articulos ON DetalleFactura.NArticulo = Articulos.NArticulo AND Tallas.NGrupoTallas = Articulos.NGrupoTallas " & _
            " WHERE  1=1 " & tipo_fact & condicion_filtro & _
             " Group By Articulos.Nombre,Articulos.Referencia,DetalleFactura.NArticulo,DetalleFactura.Talla,DetalleFactura.Color,Tallas.Orden" & _
            " Order By DetalleFactura.NArticulo,DetalleFactura.Color,Tallas.Orden ", dstConsumos)
            For Each LineaConsumo In dstConsumos.Tables(0).Rows 'Mientras haya consumos
                lstConsumos.Items.Add(ExtraeCampo(LineaConsumo("Referencia"), "", "dd/MM/yy"))
                lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add(ExtraeCampo(LineaConsumo("Art"), "", "dd/MM/yy"))
                lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add(ExtraeCampo(LineaConsumo("Tal"), "", "dd/MM/yy"))
                lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add(ExtraeCampo(LineaConsumo("Col"), "", "dd/MM/yy"))
                lstConsumos.Items(lstConsumos.Items.Count - 1).SubItems.Add(Format(ExtraeCampo(LineaConsumo("Cant"), 0, "dd/MM/yy"), "#,##0.00"))
                cantidad = ExtraeCampo(LineaConsumo("Cant"), 0, "dd/MM/yy")
                ImporteTotal += cantidad
            Next
        End If
        ' Reattaching OrdenarFilas after loading lets column-click sorting work again without
        ' disturbing the order just loaded.
        lstConsumos.ListViewItemSorter = OrdenarFilas ' Para que vuelva a funcionar el ordenado por columnas
        ' The total is the sum of every Cant shown. For example, rows of 2, 5 and 10.5 display as
        ' 17.50 using the current culture's separators.
        lbTotal.Text = Format(ImporteTotal, "#,##0.00")
    End Sub
#End Region
#Region "Ventas Mensuales Clientes"
    ''' <summary>
    ''' Monthly sales counterpart of the client filter toggle, driving txtNombre2 and
    ''' btnBuscarCliente.
    ''' </summary>
    Private Sub chCliente2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chCliente2.CheckedChanged
        If chCliente2.Checked = True Then
            txtNombre2.Visible = True
            btnBuscarCliente.Visible = True
        Else
            txtNombre2.Visible = False
            btnBuscarCliente.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Shows or hides all three location combos and their labels at once, unlike the consumption
    ''' view.
    ''' </summary>
    Private Sub chPoblacion2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chPoblacion2.CheckedChanged
        If chPoblacion2.Checked = True Then
            lbPoblacion2.Visible = True
            cbPoblacion2.Visible = True
            lbProvincia2.Visible = True
            cbProvincia2.Visible = True
            lbPais2.Visible = True
            cbPais2.Visible = True
        Else
            lbPoblacion2.Visible = False
            cbPoblacion2.Visible = False
            lbProvincia2.Visible = False
            cbProvincia2.Visible = False
            lbPais2.Visible = False
            cbPais2.Visible = False
        End If
    End Sub

    Private Sub chRepresentante2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chRepresentante2.CheckedChanged
        If chRepresentante2.Checked = True Then
            txtRepresentante2.Visible = True
            btnBuscarRepresentante2.Visible = True
            txtRepresentante2.Focus()
        Else
            txtRepresentante2.Visible = False
            btnBuscarRepresentante2.Visible = False
        End If
    End Sub

    Private Sub btnBuscarRepresentante2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante2.Click
        Dim MiBuscador As New dlgBuscador
        MiBuscador.Owner = Me
        MiBuscador.TipoBuscador = dlgBuscador.Buscadores.Representantes
        MiBuscador.ShowDialog()
        If MiBuscador.Codigo <> "" Then txtRepresentante2.Text = MiBuscador.Nombre
    End Sub

    ''' <summary>
    ''' Shows the subagent box and search button, focusing the box when checked.
    ''' </summary>
    Private Sub chSubagente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chSubagente.CheckedChanged
        If chSubagente.Checked = True Then
            txtSubagente.Visible = True
            btnSubagente.Visible = True
            txtSubagente.Focus()
        Else
            txtSubagente.Visible = False
            btnSubagente.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Subagents are picked from the same representative search mode as btnBuscarRepresentante2.
    ''' </summary>
    Private Sub btnSubagente_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSubagente.Click
        Dim MiBuscador As New dlgBuscador
        MiBuscador.Owner = Me
        MiBuscador.TipoBuscador = dlgBuscador.Buscadores.Representantes
        MiBuscador.ShowDialog()
        If MiBuscador.Codigo <> "" Then txtSubagente.Text = MiBuscador.Nombre
    End Sub


    ''' <summary>
    ''' The country combo on this view passes keys to RellenaCombo unconditionally, since it is the
    ''' top of the cascade.
    ''' </summary>
    Private Sub cbPais2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPais2.KeyPress
        e.Handled = RellenaCombo(cbPais2, Asc(e.KeyChar))

    End Sub

    ''' <summary>
    ''' A country change reloads the provinces for this view through CargarComboProvincias2.
    ''' </summary>
    Private Sub cbPais2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPais2.SelectedIndexChanged
        CargarComboProvincias2()

    End Sub

    ''' <summary>
    ''' Province typing needs a country past "&lt;NINGUNO&gt;"; otherwise a message is shown and the
    ''' key is left unhandled.
    ''' </summary>
    Private Sub cbProvincia2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbProvincia2.KeyPress
        If cbPais2.SelectedIndex > 0 Then
            e.Handled = RellenaCombo(cbProvincia2, Asc(e.KeyChar))
        Else
            MsgBox("Debe escoger primero un País para poder escoger la Provincia", vbInformation)
        End If

    End Sub

    ''' <summary>
    ''' A province change reloads the towns for this view through CargarComboPoblaciones2.
    ''' </summary>
    Private Sub cbProvincia2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbProvincia2.SelectedIndexChanged
        CargarComboPoblaciones2()
    End Sub

    ''' <summary>
    ''' Town typing needs a province past "&lt;NINGUNO&gt;", mirroring cbPoblacion_KeyPress on the
    ''' consumption view.
    ''' </summary>
    Private Sub cbPoblacion2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cbPoblacion2.KeyPress
        If cbProvincia2.SelectedIndex > 0 Then
            e.Handled = RellenaCombo(cbPoblacion2, Asc(e.KeyChar))
        Else
            MsgBox("Debe escoger primero una provincia para poder escoger la población", vbInformation)
        End If
    End Sub

    Private Sub cbPoblacion2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbPoblacion2.SelectedIndexChanged

    End Sub
    ''' <summary>
    ''' Refreshes the monthly sales list first and then its summary, in that order.
    ''' </summary>
    Private Sub btnFiltrar5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFiltrar5.Click
        CargarListaVentas2()
        CargarResumenVentas2()
    End Sub
#End Region
#End Region
End Class
