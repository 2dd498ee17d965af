''' <summary>
''' Shows each client's outstanding credit exposure against their maximum allowed risk, with an
''' optional name filter and an option to list only clients over their limit. btnFiltrar_Click sums
''' three sources per client in one SQL query: unpaid invoice due dates, unserved order lines and
''' uninvoiced delivery notes. It then fills dtRiesgoClientes, binds it to the grid and writes
''' column totals to the labels. btnImprimir_Click reuses that table and the Condiciones text, so
''' printing reflects the last filter run and is empty before any filter.
''' </summary>
Public Class frmEstadisticaRiesgoClientes

    ''' <summary>
    ''' Holds the last filter result; it is shared by the grid binding and by printing, and is
    ''' replaced on every filter run.
    ''' </summary>
    Dim dtRiesgoClientes As New DataSetImp.EstRiesgoClientesDataTable
    ''' <summary>
    ''' Human-readable description of the last filter, printed as the report's conditions row.
    ''' </summary>
    Dim Condiciones As String = ""

    Private Sub frmEstadisticaRiesgoClientes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Only designer columns appear; each DataPropertyName below must match a column name of
        ' EstRiesgoClientes or that column stays blank.
        dgRiesgo.AutoGenerateColumns = False

        cNCliente.DataPropertyName = "NCliente"
        cNombreCliente.DataPropertyName = "NomCliente"
        cRiesgoPedidos.DataPropertyName = "RiesgoPedidos"
        cRiesgoAlbaranes.DataPropertyName = "RiesgoAlbaranes"
        cRiesgoFacturas.DataPropertyName = "RiesgoFacturas"
        cRiesgoTotal.DataPropertyName = "RiesgoTotal"
        cRiesgoMaximo.DataPropertyName = "RiesgoMaximo"
        cRiesgoDisponible.DataPropertyName = "RiesgoDisponible"
        cRiesgoExcedido.DataPropertyName = "RiesgoExcedido"

    End Sub

    Private Sub frmEstadisticaRiesgoClientes_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Runs on every resize, so the control box stays hidden whatever size the form takes.
        ControlBox = False
    End Sub

    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged

        If chCliente.Checked = True Then
            PanelCliente.Visible = True
            txtCliente.Focus()
        Else
            PanelCliente.Visible = False
        End If

    End Sub

    Private Sub txtCliente_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCliente.TextChanged

        FormatoTextBox(sender, 55)

    End Sub

    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click

        Dim frmB As New dlgBuscador
        frmB.Owner = Me
        frmB.TipoBuscador = dlgBuscador.Buscadores.Clientes
        frmB.Cargar = True
        frmB.ShowDialog()

        ' An empty Codigo means the search dialog closed without a selection; the name rather than
        ' the code is copied because the filter matches Clientes.Nombre with LIKE.
        If frmB.Codigo <> "" Then
            txtCliente.Text = frmB.Nombre
        End If

    End Sub

    Private Sub btnFiltrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFiltrar.Click

        Dim sql As String
        Dim dt As New DataTable
        Dim Append As String = ""

        If chCliente.Checked = True Then
            ' Quotes are doubled so a name like O'Brien stays inside the SQL literal; the %
            ' wildcards make it a substring match.
            Append &= " AND Clientes.Nombre like '%" & Replace(txtCliente.Text, "'", "''") & "%'"
            Condiciones = "Cliente: '" & txtCliente.Text & "'"
        Else
            Condiciones = "Cliente: <Todos>"
        End If

        If chClientesConRiesgo.Checked = True Then
            Condiciones &= vbNewLine & "Mostrar solo clientes con riesgo excedido."
        End If

        Dim sqlPdtesFactura As String
        ' Counts due-date rows not marked collected, plus rows of Clase 1 or 2 whose date is later
        ' than today; the result is summed per client.
        sqlPdtesFactura = "SELECT SUM(VencimientosFacturas.Total) as PendienteFacturas, 0 as PendientePedidos, 0 as PendienteAlbaranes, Facturas.NCliente FROM VencimientosFacturas INNER JOIN Facturas ON VencimientosFacturas.NFactura=Facturas.NFactura WHERE (isnull(VencimientosFacturas.Cobrado,'0')='0' OR ( (VencimientosFacturas.Clase='" & "2" & "' or VencimientosFacturas.Clase='" & "1" & "') AND VencimientosFacturas.Fecha > '" & Now.ToString("dd/MM/yyyy") & "'))GROUP BY Facturas.NCliente"

        Dim sqlPdtesPedido As String
        ' Values pending quantity at the line's unit price after prompt-payment discount, VAT plus
        ' surcharge, and retention. Example: Importe 100, Cantidad 10, served 4, DtoPPago 2, IVA
        ' 21: 100*0.98*1.21=118.58, /10=11.858, *6 pending = 71.148.
        sqlPdtesPedido = "SELECT 0 as PendienteFacturas, SUM( (   (isnull(ArticulosPedidos.Importe,0) * (1 - (ISNULL(Pedidos.DtoPPago,0) / 100))  * (1 + ((ISNULL(TiposIva.Valor,0)+ ISNULL(TiposIva.ValorRecargo,0) ) / 100)) * (1 - (ISNULL(TiposRetencion.Valor,0) / 100))      ) / isnull(ArticulosPedidos.Cantidad,0) ) * ( isnull(ArticulosPedidos.Cantidad,0) - isnull(ArticulosPedidos.CantidadServida,0) ) ) as PendientePedidos, 0 as PendienteAlbaranes, Pedidos.NCliente FROM ArticulosPedidos INNER JOIN Pedidos ON ArticulosPedidos.NPedido=Pedidos.NPedido LEFT OUTER JOIN TiposIva ON ArticulosPedidos.TipoIva=TiposIva.NIva LEFT OUTER JOIN TiposRetencion ON Pedidos.TipoRetencion=TiposRetencion.NRetencion WHERE " & _
             " ( ( ( isnull(ArticulosPedidos.Cantidad,0) - isnull(ArticulosPedidos.CantidadServida,0)) > 0 AND isnull(ArticulosPedidos.Cantidad,0) >= 0 ) OR ( ( isnull(ArticulosPedidos.Cantidad,0) - isnull(ArticulosPedidos.CantidadServida,0)) < 0 AND isnull(ArticulosPedidos.Cantidad,0) < 0 ) ) AND isnull(ArticulosPedidos.Cantidad,0) <> 0 " & _
             " AND Pedidos.Estado<>'SERVIDO' AND ISNULL(Pedidos.Archivado,'0')='0' GROUP BY Pedidos.NCliente"

        Dim sqlPdtesAlbara As String
        ' Delivery notes count only while they have no invoice number and are not archived.
        sqlPdtesAlbara = "SELECT 0 as PendienteFacturas, 0 as PendientePedidos, SUM(isnull(Albaranes.Total,0)) as PendienteAlbaranes, Albaranes.NCliente FROM Albaranes WHERE IsNull(Albaranes.NFactura,'')='' AND ISNULL(Albaranes.Archivado,'0')='0' GROUP BY Albaranes.NCliente"

        Dim sqlConsulta As String
        ' Each branch fills one amount column and zeros the other two, so UNION ALL stacks them
        ' and the outer SUM merges them into one row per client.
        sqlConsulta = sqlPdtesFactura & _
                      " UNION ALL " & _
                      sqlPdtesPedido & _
                      " UNION ALL " & _
                      sqlPdtesAlbara

        ' The inner join drops amounts whose client is missing from Clientes; rows come out
        ' ordered by client name.
        sql = "SELECT sum(T1.PendienteFacturas) as PendienteFacturas, sum(T1.PendientePedidos) as PendientePedidos, sum(T1.PendienteAlbaranes) as PendienteAlbaranes, T1.NCliente, Clientes.Nombre as NomCliente,Clientes.RiesgoMaximo " & _
                                        "FROM (" & sqlConsulta & _
                                            ") as T1 INNER JOIN Clientes ON T1.NCliente=Clientes.NCliente WHERE 1=1" & Append & " GROUP BY T1.NCliente, Clientes.Nombre, Clientes.RiesgoMaximo ORDER BY Clientes.Nombre"

        ConsultaSQL(sql, dt, -1)

        ' A fresh table prevents repeated filters from accumulating rows.
        dtRiesgoClientes = New DataSetImp.EstRiesgoClientesDataTable

        If dt.Rows.Count > 0 Then

            For Each r As DataRow In dt.Rows

                Dim RiesgoCli As New clsCliente.DetalleRiesgoCli

                RiesgoCli.Facturas = ExtraeCampo(r("PendienteFacturas"), 0, "dd/MM/yy")
                RiesgoCli.Pedidos = ExtraeCampo(r("PendientePedidos"), 0, "dd/MM/yy")
                RiesgoCli.Albaranes = ExtraeCampo(r("PendienteAlbaranes"), 0, "dd/MM/yy")
                RiesgoCli.RiesgoMaximo = ExtraeCampo(r("RiesgoMaximo"), 0, "dd/MM/yy")

                ' Example: invoices 300, orders 200, delivery notes 100 and maximum 500 give total
                ' 600, exceeded 100 and available 0; with maximum 1000, exceeded goes negative and
                ' is reset to 0, leaving available 400.
                RiesgoCli.Total = RiesgoCli.Facturas + RiesgoCli.Pedidos + RiesgoCli.Albaranes

                RiesgoCli.TotalExcedido = RiesgoCli.Total - RiesgoCli.RiesgoMaximo
                RiesgoCli.TotalDisponible = RiesgoCli.RiesgoMaximo - RiesgoCli.Total

                If RiesgoCli.TotalExcedido > 0 Then
                    RiesgoCli.ExisteRiesgo = True
                    RiesgoCli.TotalDisponible = 0
                Else
                    RiesgoCli.TotalExcedido = 0
                    RiesgoCli.ExisteRiesgo = False
                End If

                ' With the checkbox cleared every client is added; with it checked only those
                ' whose total is above their maximum.
                If RiesgoCli.TotalExcedido > 0 Or chClientesConRiesgo.Checked = False Then

                    ' Arguments follow the typed table's column order: code, name, maximum, total,
                    ' invoices, orders, delivery notes, available, exceeded.
                    dtRiesgoClientes.AddEstRiesgoClientesRow( _
                    ExtraeCampo(r("NCliente"), "", "dd/MM/yy"), _
                    ExtraeCampo(r("NomCliente"), "", "dd/MM/yy"), _
                    RiesgoCli.RiesgoMaximo, _
                    RiesgoCli.Total, _
                    RiesgoCli.Facturas, _
                    RiesgoCli.Pedidos, _
                    RiesgoCli.Albaranes, _
                    RiesgoCli.TotalDisponible, _
                    RiesgoCli.TotalExcedido)

                End If

            Next

        End If

        ' Totals cover only the rows actually added, so they follow the over-limit option; on an
        ' empty table Compute returns DBNull.
        lbRiesgoPedidos.Text = Format(ExtraeCampo(dtRiesgoClientes.Compute("SUM(RiesgoPedidos)", ""), 0, "dd/MM/yy"), "#,###,##0.00")
        lbRiesgoAlbaranes.Text = Format(ExtraeCampo(dtRiesgoClientes.Compute("SUM(RiesgoAlbaranes)", ""), 0, "dd/MM/yy"), "#,###,##0.00")
        lbRiesgoFacturas.Text = Format(ExtraeCampo(dtRiesgoClientes.Compute("SUM(RiesgoFacturas)", ""), 0, "dd/MM/yy"), "#,###,##0.00")
        lbRiesgoTotal.Text = Format(ExtraeCampo(dtRiesgoClientes.Compute("SUM(RiesgoTotal)", ""), 0, "dd/MM/yy"), "#,###,##0.00")
        lbRiesgoMaximo.Text = Format(ExtraeCampo(dtRiesgoClientes.Compute("SUM(RiesgoMaximo)", ""), 0, "dd/MM/yy"), "#,###,##0.00")
        lbRiesgoDisponible.Text = Format(ExtraeCampo(dtRiesgoClientes.Compute("SUM(RiesgoDisponible)", ""), 0, "dd/MM/yy"), "#,###,##0.00")
        lbRiesgoExcedido.Text = Format(ExtraeCampo(dtRiesgoClientes.Compute("SUM(RiesgoExcedido)", ""), 0, "dd/MM/yy"), "#,###,##0.00")


        dgRiesgo.DataSource = dtRiesgoClientes

    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        Dim ds As New DataSetImp
        Dim frmP As New dlgImprimir
        frmP.Owner = Me

        ds.CondicionesListado.AddCondicionesListadoRow(Condiciones, "", "", "", "")

        ' ToTable copies rows in the default view's current order and filter, so any sort applied
        ' through the grid carries into the report.
        For Each r As DataRow In dtRiesgoClientes.DefaultView.ToTable.Rows

            ds.EstRiesgoClientes.ImportRow(r)

        Next

        Dim rpt As New rptEstRiesgoClientes
        rpt.SetDataSource(ds)

        frmP.Impresora.ReportSource = rpt
        frmP.Impresora.Refresh()
        frmP.ShowDialog()
        ' Dialog and report are disposed only after the modal preview closes.
        frmP.Dispose()
        rpt.Close()
        rpt.Dispose()

    End Sub


End Class
