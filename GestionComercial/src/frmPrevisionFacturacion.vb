''' <summary>
''' Forecast screen. For pending customer orders due up to the Hasta date, it shows how much could
''' be invoiced given stock, reservations and supplier receipts, and it prints that result.
''' </summary>
Public Class frmPrevisionFacturacion

    ''' <summary>
    ''' Filtro keeps the AND fragments last built by RedibujaTabla and is appended straight onto the
    ''' main query's WHERE clause.
    ''' </summary>
    Dim Filtro As String, Filtro2 As String
    Dim OrdenDatos As String = ""

    ''' <summary>
    ''' This is the only data shown in the grid and sent to the report. It is filled only by
    ''' RedibujaTabla, so printing before Filtrar prints an empty list with just the conditions.
    ''' </summary>
    Dim dtEstadisticaPrevision As New DataSetImp.EstPrevisionFacturacionDataTable

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmPrevisionFacturacion_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Ctrl+Alt+N toggles the label, and the label's visibility is the flag RedibujaTabla reads
        ' to include hidden series. KeyPreview lets the form see the keys whatever control has
        ' focus. The change applies on the next Filtrar.
        If e.KeyCode = Keys.N And e.Control And e.Alt Then
            lbVerSeriesOcultas.Visible = Not lbVerSeriesOcultas.Visible
        End If
    End Sub

    Private Sub frmPrevisionFacturacion_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The form opens maximized without a control box. It is closed through btnCerrar, and this
        ' keeps the box hidden after any resize.
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' The box and the finder button are only hidden, not cleared, so unticking and ticking again
    ''' brings back the previous text. RedibujaTabla reads the check state, not visibility, to
    ''' decide whether the text filters.
    ''' </summary>
    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked = True Then
            txtCliente.Visible = True
            btnBuscarCliente.Visible = True
            ' Focus moves to the box so the name can be typed right after ticking the option.
            txtCliente.Focus()
        Else
            txtCliente.Visible = False
            btnBuscarCliente.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Unticking hides the panel but leaves lbNtipoCliente and its Tag as they were, so the last
    ''' chosen type is back in force when the option is ticked again.
    ''' </summary>
    Private Sub chTipoCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chTipoCliente.CheckedChanged
        If chTipoCliente.Checked = True Then
            pTipoCliente.Visible = True
        Else
            pTipoCliente.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The client finder runs modally with this form as owner, so execution resumes only after it
    ''' closes. Codigo then tells whether a client was picked.
    ''' </summary>
    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        With New dlgBuscador
            .Owner = Me
            .TipoBuscador = dlgBuscador.Buscadores.Clientes
            .Cargar = True
            Call .ShowDialog()
            ' Only the name is copied. The filter is a LIKE on the name, so other clients whose
            ' name contains it also match.
            If .Codigo <> "" Then txtCliente.Text = .Nombre
        End With
    End Sub

    ''' <summary>
    ''' Picks the client type for chTipoCliente. Text and Tag of lbNtipoCliente are set together
    ''' here, and RedibujaTabla relies on that because it tests Text but puts Tag into the SQL.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        With New dlgBuscador
            .Owner = Me
            .TipoBuscador = dlgBuscador.Buscadores.TiposClientes
            Call .ShowDialog()
            ' Closing the finder without picking a numeric code keeps the previous selection. Tag
            ' holds the code that the SQL filter uses.
            If IsNumeric(.Codigo) Then
                lbNtipoCliente.Tag = .Codigo
                lbNtipoCliente.Text = .Codigo
                ' The type's name is only displayed. Neither the SQL filter nor the printed
                ' conditions use it.
                lbTipoCliente.Text = .Nombre
            End If
        End With
    End Sub

    ''' <summary>
    ''' Only the visibility of txtCodigo changes. Its text stays and is used again if the option is
    ''' ticked back.
    ''' </summary>
    Private Sub chCodigo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCodigo.CheckedChanged
        If chCodigo.Checked = True Then
            txtCodigo.Visible = True
            txtCodigo.Focus()
        Else
            txtCodigo.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' As with the client option, the text and finder are hidden but keep their contents while
    ''' unticked.
    ''' </summary>
    Private Sub chRepresentante_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chRepresentante.CheckedChanged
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
    ''' As with the client finder, only the chosen name is copied, so the filter matches every agent
    ''' whose name contains it. Closing without a choice leaves the box untouched.
    ''' </summary>
    Private Sub btnBuscarRepresentante_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarRepresentante.Click
        With New dlgBuscador
            .Owner = Me
            .TipoBuscador = dlgBuscador.Buscadores.Representantes
            Call .ShowDialog()

            If .Codigo <> "" Then txtRepresentante.Text = .Nombre
        End With
    End Sub

    ''' <summary>
    ''' The grid and the total are reloaded only from here. Changing dates or filters has no effect
    ''' on what is shown until this is pressed.
    ''' </summary>
    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click
        Call RedibujaTabla()

    End Sub

    ''' <summary>
    ''' Rebuilds the SQL from the filter controls and reloads the grid and the total. All amounts
    ''' are worked out in one query on the server.
    ''' </summary>
    Private Sub RedibujaTabla()

        ' DoEvents lets the wait label paint before the query blocks the UI thread.
        lbEspera.Visible = True
        Application.DoEvents()

        ' Each fragment is either empty or starts with " AND ", so any mix of them joins into a
        ' valid tail for the WHERE clause.
        Dim FiltroCliente, FiltroCodigo, FiltroRepresentante, FiltroTipoCliente As String

        'Cliente
        If chCliente.Checked Then
            ' Quotes are doubled so the text stays inside the SQL literal. % and _ typed by the
            ' user still act as LIKE wildcards. The collation makes the match case- and
            ' accent-insensitive.
            FiltroCliente = " AND Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtCliente.Text, "'", "''") & "%'"
        Else
            ' An empty fragment adds nothing to the concatenation, so every client passes.
            FiltroCliente = ""
        End If

        'Código
        If chCodigo.Checked Then
            ' This is a partial match, so a short value can select many orders.
            FiltroCodigo = " AND Pedidos.NPedido LIKE '%" & Replace(txtCodigo.Text, "'", "''") & "%' "
        Else
            FiltroCodigo = ""
        End If

        ' Representantes is LEFT-joined, so while this option is off, orders with no agent still
        ' appear with an empty agent name.
        If chRepresentante.Checked Then
            ' Orders without an agent have a NULL name and drop out whenever this filter is on.
            FiltroRepresentante = " AND Representantes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(txtRepresentante.Text, "'", "''") & "%'"
        Else
            FiltroRepresentante = ""
        End If

        ' Example: after picking type 3 in the finder, Text and Tag both hold 3, and the fragment
        ' becomes AND Clientes.NTipoCliente='3'.
        If chTipoCliente.Checked Then
            ' Nothing is filtered until a type has been chosen. IIf evaluates both arms, so CStr
            ' runs even on an empty Tag, and CStr(Nothing) gives "".
            FiltroTipoCliente = IIf(lbNtipoCliente.Text <> "", " AND Clientes.NTipoCliente='" & CStr(lbNtipoCliente.Tag) & "'", "")
        Else
            FiltroTipoCliente = ""
        End If

        'Filtro de Series ocultas
        Dim FiltroSeriesOcultasPedidos, FiltroSeriesOcultasPedidosEntrada, FiltroSeriesOcultasPedidosEntrada2 As String
        ' The hidden-series rule applies to customer orders and to both supplier-order subqueries,
        ' so hidden supplier orders do not count as incoming stock. Older orders that consume
        ' stock ahead are not filtered by series.
        If Not lbVerSeriesOcultas.Visible Then
            ' ISNULL makes a series with no OcultarSerie value count as visible. SeriesPedidos is
            ' inner-joined on the first character of NPedido, so an order whose first character
            ' has no series row is left out whether or not this filter is on.
            FiltroSeriesOcultasPedidos = " AND ISNULL(SeriesPedidos.OcultarSerie,'0') = '0' "
            ' Applied to supplier orders due before Desde. For each article, size and colour, the
            ' query's starting stock is the view's StockDisponible, minus what older open customer
            ' orders (earlier FechaPedido, or the same date and a lower NPedido) still need beyond
            ' their own reservations, plus these supplier quantities still to be received.
            FiltroSeriesOcultasPedidosEntrada = " AND ISNULL(SeriesPedidosEntrada.OcultarSerie,'0') = '0' "
            ' Applied to supplier orders due from Desde to Hasta inclusive. Their outstanding
            ' quantity, scaled by CantidadMedida, becomes CantidadPendienteRecibirPeriodo for each
            ' article, size and colour.
            FiltroSeriesOcultasPedidosEntrada2 = " AND ISNULL(SeriesPedidosEntrada2.OcultarSerie,'0') = '0' "
        Else
            ' With the label shown, all three fragments are empty and every series counts, both
            ' for the listed orders and for incoming stock.
            FiltroSeriesOcultasPedidos = ""
            FiltroSeriesOcultasPedidosEntrada = ""
            FiltroSeriesOcultasPedidosEntrada2 = ""
        End If

        ' This is appended after "WHERE TCantPedidos.ImporteDisponible > 0", so every fragment
        ' must start with AND.
        Filtro = FiltroTipoCliente & FiltroCliente & FiltroCodigo & FiltroRepresentante & FiltroSeriesOcultasPedidos

        ' Builds one row per customer order that is not archived and not SERVIDO, whose delivery
        ' date is on or before the Hasta date and which has some amount that can be invoiced.
        ' There is no lower bound on the delivery date, so overdue orders are included too.
        Dim Sql As String = "SELECT Pedidos.NPedido, Pedidos.NCliente, Pedidos.FechaPedido, Pedidos.FechaEntrega, " & _
                                "Pedidos.Estado, CAST(Pedidos.BaseImponible AS DECIMAL(12, 2)) as ImporteTotal, " & _
                                "Pedidos.NRepresentante, Clientes.Nombre AS NombreCliente, Representantes.Nombre As NombreRepresentante, " & _
                                "CAST(TCantPedidos.ImporteServido AS DECIMAL(12, 2)) as ImporteServido, " & _
                                " CAST(TCantPedidos.ImportePendiente AS DECIMAL(12, 2)) as ImportePendiente, " & _
                                " CAST(TCantPedidos.ImporteDisponible As DECIMAL(12, 2)) AS ImporteDisponible " & _
                                " FROM Pedidos " & _
                                " INNER JOIN " & _
                                "(SELECT TArtPedidos.NPedido, SUM(TArtPedidos.CantidadTotal) as CantidadTotal, SUM(TArtPedidos.CantidadPendiente) AS CantidadPendiente, " & _
                                " SUM(CASE WHEN TArtPedidos.FechaEntrega < '" & ModuloComun.SqlFecha(dtDesde.Value, False) & "' " & _
                                "THEN ((CASE WHEN (TArtPedidos.CantidadPendiente <= (TArtPedidos.StockDisponible + TArtPedidos.CantidadPendienteRecibirPeriodo + TArtPedidos.CantidadReservada) AND TArtPedidos.CantidadTotal >= 0) OR (TArtPedidos.CantidadTotal < 0) THEN TArtPedidos.CantidadPendiente " & _
                                " WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada <= TArtPedidos.StockDispSinReservas AND TArtPedidos.CantidadPendiente <= TArtPedidos.CantidadReservada THEN TArtPedidos.CantidadPendiente " & _
                                " WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada <= TArtPedidos.StockDispSinReservas AND TArtPedidos.CantidadPendiente > TArtPedidos.CantidadReservada THEN TArtPedidos.CantidadReservada " & _
                                " WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada > TArtPedidos.StockDispSinReservas AND TArtPedidos.StockDispSinReservas > 0 THEN TArtPedidos.StockDispSinReservas " & _
                                " WHEN TArtPedidos.CantidadPendiente > (TArtPedidos.StockDisponible + TArtPedidos.CantidadPendienteRecibirPeriodo + TArtPedidos.CantidadReservada) AND TArtPedidos.StockDisponible + TArtPedidos.CantidadPendienteRecibirPeriodo + TArtPedidos.CantidadReservada > 0 THEN TArtPedidos.StockDisponible + TArtPedidos.CantidadPendienteRecibirPeriodo + TArtPedidos.CantidadReservada ELSE 0 END) - " & _
                                " (CASE WHEN (TArtPedidos.CantidadPendiente <= (TArtPedidos.StockDisponible + TArtPedidos.CantidadReservada) AND TArtPedidos.CantidadTotal >= 0) OR (TArtPedidos.CantidadTotal < 0) THEN TArtPedidos.CantidadPendiente " & _
                                " WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada <= TArtPedidos.StockDispSinReservas AND TArtPedidos.CantidadPendiente <= TArtPedidos.CantidadReservada THEN TArtPedidos.CantidadPendiente " & _
                                " WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada <= TArtPedidos.StockDispSinReservas AND TArtPedidos.CantidadPendiente > TArtPedidos.CantidadReservada THEN TArtPedidos.CantidadReservada " & _
                                " WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada > TArtPedidos.StockDispSinReservas AND TArtPedidos.StockDispSinReservas > 0 THEN TArtPedidos.StockDispSinReservas " & _
                                " WHEN TArtPedidos.CantidadPendiente > (TArtPedidos.StockDisponible + TArtPedidos.CantidadReservada) AND TArtPedidos.StockDisponible + TArtPedidos.CantidadReservada > 0 THEN TArtPedidos.StockDisponible + TArtPedidos.CantidadReservada ELSE 0 END)) " & _
                                "ELSE " & _
                                " (CASE WHEN (TArtPedidos.CantidadPendiente <= (TArtPedidos.StockDisponible + TArtPedidos.CantidadPendienteRecibirPeriodo + TArtPedidos.CantidadReservada) AND TArtPedidos.CantidadTotal >= 0) OR (TArtPedidos.CantidadTotal < 0) THEN TArtPedidos.CantidadPendiente " & _
                                " WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada <= TArtPedidos.StockDispSinReservas AND TArtPedidos.CantidadPendiente <= TArtPedidos.CantidadReservada THEN TArtPedidos.CantidadPendiente " & _
                                " WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada <= TArtPedidos.StockDispSinReservas AND TArtPedidos.CantidadPendiente > TArtPedidos.CantidadReservada THEN TArtPedidos.CantidadReservada " & _
                                " WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada > TArtPedidos.StockDispSinReservas AND TArtPedidos.StockDispSinReservas > 0 THEN TArtPedidos.StockDispSinReservas " & _
                                " WHEN TArtPedidos.CantidadPendiente > (TArtPedidos.StockDisponible + TArtPedidos.CantidadPendienteRecibirPeriodo + TArtPedidos.CantidadReservada) AND TArtPedidos.StockDisponible + TArtPedidos.CantidadPendienteRecibirPeriodo + TArtPedidos.CantidadReservada > 0 THEN TArtPedidos.StockDisponible + TArtPedidos.CantidadPendienteRecibirPeriodo + TArtPedidos.CantidadReservada ELSE 0 END) End ) AS CantidadDisponible, " & _
                                " SUM(CASE WHEN TArtPedidos.FechaEntrega < '" & ModuloComun.SqlFecha(dtDesde.Value, False) & "' " & _
                                "THEN ((CASE WHEN (TArtPedidos.CantidadPendiente <= (TArtPedidos.StockDisponible + TArtPedidos.CantidadPendienteRecibirPeriodo + TArtPedidos.CantidadReservada) AND TArtPedidos.CantidadTotal >= 0) OR (TArtPedidos.CantidadTotal < 0) THEN TArtPedidos.CantidadPendiente " & _
                                " WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada <= TArtPedidos.StockDispSinReservas AND TArtPedidos.CantidadPendiente <= TArtPedidos.CantidadReservada THEN TArtPedidos.CantidadPendiente " & _
                                " WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada <= TArtPedidos.StockDispSinReservas AND TArtPedidos.CantidadPendiente > TArtPedidos.CantidadReservada THEN TArtPedidos.CantidadReservada " & _
                                " WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada > TArtPedidos.StockDispSinReservas AND TArtPedidos.StockDispSinReservas > 0 THEN TArtPedidos.StockDispSinReservas " & _
                                " WHEN TArtPedidos.CantidadPendiente > (TArtPedidos.StockDisponible + TArtPedidos.CantidadPendienteRecibirPeriodo + TArtPedidos.CantidadReservada) AND TArtPedidos.StockDisponible + TArtPedidos.CantidadPendienteRecibirPeriodo + TArtPedidos.CantidadReservada > 0 THEN TArtPedidos.StockDisponible + TArtPedidos.CantidadPendienteRecibirPeriodo + TArtPedidos.CantidadReservada ELSE 0 END) - " & _
                                " (CASE WHEN (TArtPedidos.CantidadPendiente <= (TArtPedidos.StockDisponible + TArtPedidos.CantidadReservada) AND TArtPedidos.CantidadTotal >= 0) OR (TArtPedidos.CantidadTotal < 0) THEN TArtPedidos.CantidadPendiente " & _
                                " WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada <= TArtPedidos.StockDispSinReservas AND TArtPedidos.CantidadPendiente <= TArtPedidos.CantidadReservada THEN TArtPedidos.CantidadPendiente " & _
                                " WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada <= TArtPedidos.StockDispSinReservas AND TArtPedidos.CantidadPendiente > TArtPedidos.CantidadReservada THEN TArtPedidos.CantidadReservada " & _
                                " WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada > TArtPedidos.StockDispSinReservas AND TArtPedidos.StockDispSinReservas > 0 THEN TArtPedidos.StockDispSinReservas " & _
                                " WHEN TArtPedidos.CantidadPendiente > (TArtPedidos.StockDisponible + TArtPedidos.CantidadReservada) AND TArtPedidos.StockDisponible + TArtPedidos.CantidadReservada > 0 THEN TArtPedidos.StockDisponible + TArtPedidos.CantidadReservada ELSE 0 END)) " & _
                                "ELSE " & _
                                " (CASE WHEN (TArtPedidos.CantidadPendiente <= (TArtPedidos.StockDisponible + TArtPedidos.CantidadPendienteRecibirPeriodo + TArtPedidos.CantidadReservada) AND TArtPedidos.CantidadTotal >= 0) OR (TArtPedidos.CantidadTotal < 0) THEN TArtPedidos.CantidadPendiente " & _
                                " WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada <= TArtPedidos.StockDispSinReservas AND TArtPedidos.CantidadPendiente <= TArtPedidos.CantidadReservada THEN TArtPedidos.CantidadPendiente " & _
                                " WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada <= TArtPedidos.StockDispSinReservas AND TArtPedidos.CantidadPendiente > TArtPedidos.CantidadReservada THEN TArtPedidos.CantidadReservada " & _
                                " WHEN TArtPedidos.CantidadReservada > 0 AND TArtPedidos.CantidadReservada > TArtPedidos.StockDispSinReservas AND TArtPedidos.StockDispSinReservas > 0 THEN TArtPedidos.StockDispSinReservas " & _
                                " WHEN TArtPedidos.CantidadPendiente > (TArtPedidos.StockDisponible + TArtPedidos.CantidadPendienteRecibirPeriodo + TArtPedidos.CantidadReservada) AND TArtPedidos.StockDisponible + TArtPedidos.CantidadPendienteRecibirPeriodo + TArtPedidos.CantidadReservada > 0 THEN TArtPedidos.StockDisponible + TArtPedidos.CantidadPendienteRecibirPeriodo + TArtPedidos.CantidadReservada ELSE 0 END) End * (CASE WHEN TArtPedidos.CantidadTotal <> 0 THEN TArtPedidos.ImporteTotal / TArtPedidos.CantidadTotal ELSE 0 END) ) AS ImporteDisponible, " & _
                                " SUM(TArtPedidos.ImporteServido) as ImporteServido, SUM(TArtPedidos.ImporteTotal) as ImporteTotal, " & _
                                " SUM(CASE WHEN (TArtPedidos.ImporteServido < TArtPedidos.ImporteTotal AND TArtPedidos.ImporteTotal >= 0) OR (TArtPedidos.ImporteServido > TArtPedidos.ImporteTotal AND TArtPedidos.ImporteTotal < 0) THEN TArtPedidos.ImporteTotal - TArtPedidos.ImporteServido ELSE 0 END) as ImportePendiente " & _
                                " FROM " & _
                                "  (SELECT " & _
                                "    Pedidos.NPedido,Pedidos.FechaEntrega, ArticulosPedidos.NArticulo, ArticulosPedidos.Talla, ArticulosPedidos.Color, " & _
                                "(VistaStockArticulosSinBloqueo.CantidadStock - VistaStockArticulosSinBloqueo.CantidadPreparar) as StockDispSinReservas, " & _
                                "(ISNULL(VistaStockArticulosSinBloqueo.StockDisponible,0) - ISNULL((SELECT ISNULL(SUM((CASE WHEN (ISNULL(ArticulosPedidosReservados.Cantidad,0) > (ISNULL(ArticulosPedidosReservados.CantidadServida,0) + ISNULL(ArticulosPedidosReservados.CantidadPreparar,0)) AND ISNULL(ArticulosPedidosReservados.Cantidad,0) >= 0) OR (ISNULL(ArticulosPedidosReservados.Cantidad,0) < (ISNULL(ArticulosPedidosReservados.CantidadServida,0) + ISNULL(ArticulosPedidosReservados.CantidadPreparar,0)) AND ISNULL(ArticulosPedidosReservados.Cantidad,0) < 0) THEN ISNULL(ArticulosPedidosReservados.Cantidad,0) - (ISNULL(ArticulosPedidosReservados.CantidadServida,0) + ISNULL(ArticulosPedidosReservados.CantidadPreparar,0)) ELSE 0 END) * ISNULL(ArticulosPedidosReservados.CantidadMedida,1)) ,0) " & _
                                " - ISNULL(SUM((CASE WHEN ISNULL(ArticulosPedidosReservados.CantidadReservada, 0) > ISNULL(ArticulosPedidosReservados.CantidadServida, 0) + ISNULL(ArticulosPedidosReservados.CantidadPreparar, 0) AND ISNULL(ArticulosPedidosReservados.CantidadServida,0) >= 0 THEN ISNULL(ArticulosPedidosReservados.CantidadReservada, 0) - (ISNULL(ArticulosPedidosReservados.CantidadServida, 0) + ISNULL(ArticulosPedidosReservados.CantidadPreparar, 0)) ELSE 0 END) * ISNULL(ArticulosPedidosReservados.CantidadMedida,1)) ,0) AS CantPendServ_CantReserv " & _
                                "FROM ArticulosPedidos AS ArticulosPedidosReservados " & _
                                " INNER JOIN Pedidos as Pedidos2 ON ArticulosPedidosReservados.NPedido=Pedidos2.NPedido " & _
                                " WHERE ISNULL(Pedidos2.Archivado,'0')='0' AND ISNULL(Pedidos2.Estado,'PENDIENTE')<>'SERVIDO' AND " & _
                                "( Pedidos2.FechaPedido < Pedidos.FechaPedido OR " & _
                                "( Pedidos2.FechaPedido = Pedidos.FechaPedido AND Pedidos2.NPedido < Pedidos.NPedido ) ) AND " & _
                                "ArticulosPedidos.NArticulo = ArticulosPedidosReservados.NArticulo AND " & _
                                "ArticulosPedidos.Talla = ArticulosPedidosReservados.Talla AND " & _
                                "ArticulosPedidos.Color = ArticulosPedidosReservados.Color), 0) ) " & _
                                "+ ISNULL(DetPedEntArticuloInicio.CantidadPendienteRecibirInicio,0) AS StockDisponible, " & _
                                " ISNULL(DetPedEntArticuloPeriodo.CantidadPendienteRecibirPeriodo,0) AS CantidadPendienteRecibirPeriodo, " & _
                                " SUM(ISNULL(ArticulosPedidos.Cantidad,0) * ISNULL(ArticulosPedidos.CantidadMedida,1)) AS CantidadTotal, " & _
                                " SUM((CASE WHEN (ISNULL(ArticulosPedidos.Cantidad,0) > (ISNULL(ArticulosPedidos.CantidadServida,0) + ISNULL(ArticulosPedidos.CantidadPreparar,0)) AND ISNULL(ArticulosPedidos.Cantidad,0) >= 0) OR (ISNULL(ArticulosPedidos.Cantidad,0) < (ISNULL(ArticulosPedidos.CantidadServida,0) + ISNULL(ArticulosPedidos.CantidadPreparar,0)) AND ISNULL(ArticulosPedidos.Cantidad,0) < 0) THEN ISNULL(ArticulosPedidos.Cantidad,0) - (ISNULL(ArticulosPedidos.CantidadServida,0) + ISNULL(ArticulosPedidos.CantidadPreparar,0)) ELSE 0 END) * ISNULL(ArticulosPedidos.CantidadMedida,1)) AS CantidadPendiente, " & _
                                " SUM((CASE WHEN ISNULL(ArticulosPedidos.CantidadReservada, 0) > ISNULL(ArticulosPedidos.CantidadServida, 0) + ISNULL(ArticulosPedidos.CantidadPreparar, 0) THEN ISNULL(ArticulosPedidos.CantidadReservada, 0) - (ISNULL(ArticulosPedidos.CantidadServida, 0) + ISNULL(ArticulosPedidos.CantidadPreparar, 0)) ELSE 0 END) * ISNULL(ArticulosPedidos.CantidadMedida,1)) AS CantidadReservada, " & _
                                " SUM(ISNULL(ArticulosPedidos.CantidadServida,0) * ISNULL(ArticulosPedidos.Precio,1) * (1 - ( (CASE ISNULL(Pedidos.Descuento,'0') WHEN '1' THEN ISNULL(ArticulosPedidos.Dto,0) ELSE 0 END) + (CASE ISNULL(Pedidos.Descuento2,'0') WHEN '1' THEN ISNULL(ArticulosPedidos.Dto2,0) ELSE 0 END) )/100) * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) ) AS ImporteServido, " & _
                                " SUM( ArticulosPedidos.Importe * (1 - (ISNULL(Pedidos.DtoPPago,0)/100)) ) as ImporteTotal " & _
                                "FROM ArticulosPedidos " & _
                                " INNER JOIN Pedidos ON Pedidos.NPedido=ArticulosPedidos.NPedido " & _
                                "LEFT OUTER JOIN" & vbTab & _
                                "(SELECT DetallePedidoEntrada.NArticulo,DetallePedidoEntrada.Talla,DetallePedidoEntrada.Color, " & _
                                "SUM((CASE WHEN DetallePedidoEntrada.Cantidad > ISNULL(DetallePedidoEntrada.CantidadServida, 0) AND DetallePedidoEntrada.Cantidad > 0 THEN DetallePedidoEntrada.Cantidad - ISNULL(DetallePedidoEntrada.CantidadServida, 0) ELSE 0 END) * ISNULL(DetallePedidoEntrada.CantidadMedida,1)) as CantidadPendienteRecibirInicio " & _
                                "FROM DetallePedidoEntrada " & _
                                "INNER JOIN PedidosEntrada ON DetallePedidoEntrada.NPedido=PedidosEntrada.NPedido " & _
                                "INNER JOIN SeriesPedidosEntrada ON SUBSTRING(PedidosEntrada.NPedido,1,1) = SeriesPedidosEntrada.Serie " & _
                                "WHERE ISNULL(PedidosEntrada.Archivado,'0')='0' " & FiltroSeriesOcultasPedidosEntrada & " AND ISNULL(PedidosEntrada.Estado,'PENDIENTE')<>'SERVIDO' AND PedidosEntrada.FechaEntrega < '" & ModuloComun.SqlFecha(dtDesde.Value, False) & "' " & _
                                "GROUP BY DetallePedidoEntrada.NArticulo,DetallePedidoEntrada.Talla,DetallePedidoEntrada.Color) as DetPedEntArticuloInicio ON ArticulosPedidos.NArticulo = DetPedEntArticuloInicio.NArticulo AND ArticulosPedidos.Talla = DetPedEntArticuloInicio.Talla AND ArticulosPedidos.Color = DetPedEntArticuloInicio.Color " & _
                                " LEFT OUTER JOIN" & vbTab & _
                                "(SELECT DetallePedidoEntrada2.NArticulo,DetallePedidoEntrada2.Talla,DetallePedidoEntrada2.Color, " & _
                                "SUM((CASE WHEN DetallePedidoEntrada2.Cantidad > ISNULL(DetallePedidoEntrada2.CantidadServida, 0) AND DetallePedidoEntrada2.Cantidad > 0 THEN DetallePedidoEntrada2.Cantidad - ISNULL(DetallePedidoEntrada2.CantidadServida, 0) ELSE 0 END) * ISNULL(DetallePedidoEntrada2.CantidadMedida,1)) as CantidadPendienteRecibirPeriodo " & _
                                "FROM DetallePedidoEntrada as DetallePedidoEntrada2 " & _
                                "INNER JOIN PedidosEntrada as PedidosEntrada2 ON DetallePedidoEntrada2.NPedido=PedidosEntrada2.NPedido " & _
                                "INNER JOIN SeriesPedidosEntrada as SeriesPedidosEntrada2 ON SUBSTRING(PedidosEntrada2.NPedido,1,1) = SeriesPedidosEntrada2.Serie " & _
                                "WHERE ISNULL(PedidosEntrada2.Archivado,'0')='0' " & FiltroSeriesOcultasPedidosEntrada2 & " AND ISNULL(PedidosEntrada2.Estado,'PENDIENTE')<>'SERVIDO' AND (PedidosEntrada2.FechaEntrega BETWEEN '" & ModuloComun.SqlFecha(dtDesde.Value, False) & "' AND '" & ModuloComun.SqlFecha(dtHasta.Value, False) & "') " & _
                                "GROUP BY DetallePedidoEntrada2.NArticulo,DetallePedidoEntrada2.Talla,DetallePedidoEntrada2.Color) as DetPedEntArticuloPeriodo ON ArticulosPedidos.NArticulo = DetPedEntArticuloPeriodo.NArticulo AND ArticulosPedidos.Talla = DetPedEntArticuloPeriodo.Talla AND ArticulosPedidos.Color = DetPedEntArticuloPeriodo.Color " & _
                                " LEFT OUTER JOIN VistaStockArticulosSinBloqueo ON ArticulosPedidos.NArticulo = VistaStockArticulosSinBloqueo.NArticulo AND ArticulosPedidos.Talla = VistaStockArticulosSinBloqueo.Talla AND ArticulosPedidos.Color = VistaStockArticulosSinBloqueo.Color " & _
                                "WHERE ISNULL(Pedidos.Archivado,'0') = '0' AND ISNULL(Pedidos.Estado,'PENDIENTE')<>'SERVIDO' AND Pedidos.FechaEntrega <= '" & ModuloComun.SqlFecha(dtHasta.Value, False) & "' " & _
                                "GROUP BY Pedidos.NPedido,Pedidos.FechaPedido,Pedidos.FechaEntrega, ArticulosPedidos.NArticulo, ArticulosPedidos.Talla, ArticulosPedidos.Color," & _
                                "VistaStockArticulosSinBloqueo.StockDisponible,VistaStockArticulosSinBloqueo.CantidadStock,ISNULL(DetPedEntArticuloInicio.CantidadPendienteRecibirInicio,0),ISNULL(DetPedEntArticuloPeriodo.CantidadPendienteRecibirPeriodo,0),VistaStockArticulosSinBloqueo.CantidadPreparar" & _
                                ") AS TArtPedidos " & _
                                "GROUP BY TArtPedidos.NPedido" & _
                                ") as TCantPedidos ON Pedidos.NPedido = TCantPedidos.NPedido " & _
                                "LEFT OUTER JOIN Representantes ON Pedidos.NRepresentante = Representantes.NRepresentante " & _
                                "INNER JOIN Operarios ON Pedidos.NOperario = Operarios.NOperario " & _
                                "INNER JOIN Clientes ON Pedidos.NCliente = Clientes.NCliente " & _
                                "INNER JOIN SeriesPedidos ON SUBSTRING(Pedidos.NPedido,1,1) = SeriesPedidos.Serie " & _
                                "WHERE TCantPedidos.ImporteDisponible > 0 " & Filtro & _
                                " ORDER BY Pedidos.NPedido"


        ' For each order line group the query takes X: the full pending quantity if it fits in
        ' starting stock plus period receipts plus reservation, otherwise the reservation or the
        ' unreserved stock when those branches apply, otherwise that sum, otherwise 0. Lines due
        ' on or after Desde count X in full. Lines due before Desde count only X minus the same
        ' cap worked out without period receipts. Example: pending 10, stock 4, receipts 3, no
        ' reservation gives X 7 and 4 without receipts, so 7 or 3 units, times
        ' ImporteTotal/CantidadTotal. At 200/10 that is 140 or 60.
        Call ModuloComun.ConsultaSQL(Sql, dtEstadisticaPrevision, 400)
        ' Because AutoGenerateColumns is off, binding shows only the columns mapped in Load. The
        ' other query fields stay in the table and still reach the report.
        Tabla.DataSource = dtEstadisticaPrevision
        ' DataTable.Compute returns DBNull when there are no rows. The pattern gives two decimals
        ' with grouping, for example 1234.5 as 1,234.50, using the current culture's symbols.
        lbTotal.Text = Format(CDec(ModuloComun.ExtraeCampo(dtEstadisticaPrevision.Compute("SUM(ImporteDisponible)", ""), 0, "dd/MM/yy")), "#,###,##0.00")

        lbEspera.Visible = False
    End Sub

    ''' <summary>
    ''' Builds a plain-text summary of the filters and a fresh DataSetImp holding a copy of the
    ''' current rows, then hands both to the report inside the print dialog. The summary reads the
    ''' controls as they are now, which may differ from the ones used at the last Filtrar.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim Condiciones As String = ""
        Dim Ds As New DataSetImp

        ' Dates are printed as dd/MM/yyyy regardless of the pickers' display format.
        Condiciones &= "Fecha de Servicio: desde '" & Format(dtDesde.Value, "dd/MM/yyyy") & "' hasta '" & Format(dtHasta.Value, "dd/MM/yyyy") & "'" & vbCrLf
        If chCliente.Checked Then Condiciones += "Cliente: '" & txtCliente.Text & "'" & vbCrLf Else Condiciones += "Cliente: <Todos>" & vbCrLf


        ' The text is printed as typed, even though the query matches it as a partial value.
        If chCodigo.Checked Then Condiciones += "Nº Pedido: '" & txtCodigo.Text & "'" & vbCrLf
        If chRepresentante.Checked Then Condiciones += "Representante: '" & txtRepresentante.Text & "'" & vbCrLf


        ' The code is printed, not the type's name.
        If chTipoCliente.Checked Then Condiciones += "Tipo de Cliente: '" & lbNtipoCliente.Text & "'" & vbCrLf

        ' Declared as Object, so SetDataSource is bound at run time.
        Dim frm As Object = New rptEstPrevisionFacturacion

        ' Only the first field carries text, and it holds all the filter conditions.
        Ds.Condiciones2.AddCondiciones2Row(Condiciones, "", "", "", "", "", "")

        ' Copies the rows through the default view, so the report follows the grid's current sort.
        ' ImportRow matches columns by name.
        Dim TablaImp As DataTable = dtEstadisticaPrevision.DefaultView.ToTable()
        For Each fila As DataRow In TablaImp.Rows
            ' Each row carries ImportePendiente, which counts ImporteTotal minus ImporteServido
            ' per line only while the served amount is short of the total, or beyond it for a
            ' negative total. It also carries ImporteServido, which applies Dto and Dto2 only when
            ' the order's Descuento and Descuento2 flags are '1'.
            Ds.EstPrevisionFacturacion.ImportRow(fila)
        Next

        ' The data source is set after both tables are filled, so the report gets the conditions
        ' row and every copied row.
        frm.SetDataSource(Ds)

        ' The report object goes to the dialog's Impresora viewer, and the dialog is shown modally
        ' with this form as owner.
        Dim Printer As New dlgImprimir
        Printer.Owner = Me
        Printer.Impresora.ReportSource = frm
        Printer.ShowDialog()
    End Sub

    Private Sub frmPrevisionFacturacion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must run before the first bind, or the grid would add a column for every query
        ' field.
        Tabla.AutoGenerateColumns = False

        ''Asignamos un DataPropertyName al DataGridViewPara que coincida con el nombre del campo correspondiente en el DataTable (dtEstadisticas)
        cNPedido.DataPropertyName = "NPedido"
        ' Each name must match a column returned by RedibujaTabla's SELECT, since binding looks
        ' the values up by name.
        cNCliente.DataPropertyName = "NCliente"
        cCliente.DataPropertyName = "NombreCliente"
        cFechaPedido.DataPropertyName = "FechaPedido"
        cFechaEntrega.DataPropertyName = "FechaEntrega"
        cRepresentante.DataPropertyName = "NombreRepresentante"
        ' This ImporteTotal is the order's BaseImponible rounded to two decimals. It is not the
        ' line sum reduced by DtoPPago that the inner query uses for the unit price.
        cImporte.DataPropertyName = "ImporteTotal"
        ' This is the same column that lbTotal sums, so after each Filtrar the grid and the total
        ' come from the same rows.
        cImporteDisponible.DataPropertyName = "ImporteDisponible"
    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick

    End Sub

    Private Sub Tabla_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellValueChanged

    End Sub

    ''' <summary>
    ''' The three filter text boxes all pass through ModuloComun.FormatoTextBox with the same
    ''' argument, 55, on every change.
    ''' </summary>
    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged
        Call ModuloComun.FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtRepresentante_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRepresentante.TextChanged
        Call ModuloComun.FormatoTextBox(sender, 55)
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        Call ModuloComun.FormatoTextBox(sender, 55)
    End Sub
End Class
