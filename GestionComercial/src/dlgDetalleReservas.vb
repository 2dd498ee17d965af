''' <summary>
''' Lists each open order that still holds a reserve of one article in a given size and colour, with
''' the quantity and client. The caller sets NArticulo, Talla and Color before showing the form,
''' because loading calls CargaTabla to query and fill Tabla.
''' </summary>
Public Class dlgDetalleReservas
    ''' <summary>
    ''' These three values filter the query, so they must be set before Load fires.
    ''' </summary>
    Public NArticulo As String
    Public Talla As String
    Public Color As String

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    Private Sub dlgDetalleReservas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargaTabla()
    End Sub
    Private Sub CargaTabla()
        Dim DS As DataSet
        Dim Fila As DataRow
        ' Pending reserve is reserved minus (served plus to-prepare) when larger, times
        ' CantidadMedida (default 1): 10, 3, 2, measure 2 gives 10. Archived orders and zero
        ' totals are dropped; quotes are doubled.
        ConsultaSQL("Select * from (" & _
               "Select SUM((CASE WHEN  ISNULL(ArticulosPedidos.CantidadReservada, 0)" & _
                             "<>0 and (ISNULL(ArticulosPedidos.CantidadReservada, 0) > ISNULL(ArticulosPedidos.CantidadServida, 0) " & _
                             " + ISNULL(ArticulosPedidos.CantidadPreparar, 0)) THEN ISNULL(ArticulosPedidos.CantidadReservada, 0) " & _
                             "  - (ISNULL(ArticulosPedidos.CantidadServida, 0) + ISNULL(ArticulosPedidos.CantidadPreparar, 0)) ELSE 0 END)  " & _
                             " * ISNULL(dbo.ArticulosPedidos.CantidadMedida, 1)) AS CantidadReservada,Pedidos.NPedido,Clientes.Nombre As Cliente" & _
                             " From ArticulosPedidos  LEFT OUTER JOIN Pedidos ON Pedidos.NPedido=ArticulosPedidos.NPedido LEFT OUTER JOIN Clientes ON Pedidos.NCliente=Clientes.NCliente " & _
                             " Where NArticulo='" & Replace(NArticulo, "'", "''") & "' and Talla='" & Replace(Talla, "'", "''") & "' and Color='" & Replace(Color, "'", "''") & "'" & _
                             " and (ISNULL(dbo.Pedidos.Archivado, '0') = '0')" & _
                             " GROUP BY Pedidos.NPedido,Clientes.Nombre ) As T1" & _
                             " Where T1.CantidadReservada<>0  order by T1.NPedido", DS)
        ' Clearing first keeps a reload from duplicating rows.
        Tabla.Items.Clear()
        For Each Fila In DS.Tables(0).Rows
            Tabla.Items.Add(ExtraeCampo(Fila("NPedido"), "", "dd/MM/yy"))
            ' Subitems attach to the item just added, giving columns order, quantity, client.
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila("CantidadReservada"), 0, "dd/MM/yy"))
            Tabla.Items(Tabla.Items.Count - 1).SubItems.Add(ExtraeCampo(Fila("Cliente"), "", "dd/MM/yy"))
        Next
    End Sub

End Class
