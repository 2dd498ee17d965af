' Builds a new order preparation from a table of orders. It looks up the first order with its
' client name and default return reason, and uses that order for the series, the new preparation
' number and the return fields. It then writes a description, which depends on how many orders and
' clients there are, and passes every order to AñadirPedidosPreparacion.
Imports System.Data.SqlClient
Imports GestionComercial.clsConstantes
Imports System.Math

Partial Public Class clsPreparacionPedidos


    Public Sub New(ByVal dtPedidos As DataTable)
        ModuloComun.Aplicacion = New clsAplicacion
        InicializarVariables()

        ' With an empty table, only the application object and the variables are initialised.
        If dtPedidos.Rows.Count > 0 Then

            Dim dtPedidosPreparacion As New DataTable
            ' Only the first row's NPedido is queried, and its single quotes are doubled to keep
            ' the SQL literal intact.
            ConsultaSQL("SELECT Pedidos.*,Clientes.Nombre as NomCliente, MotivosDevolucion.Referencia as ReferenciaMotivoDevolucionDefecto,MotivosDevolucion.Nombre as NombreMotivoDevolucionDefecto FROM Pedidos LEFT OUTER JOIN Clientes ON Pedidos.NCliente=Clientes.NCliente LEFT OUTER JOIN MotivosDevolucion ON Pedidos.NMotivoDevolucionDefecto = MotivosDevolucion.NMotivo WHERE Pedidos.NPedido=('" & Replace(CStr(ExtraeCampo(dtPedidos.Rows(0).Item("NPedido"), "", "dd/MM/yy")), "'", "''") & "') ORDER BY Pedidos.FechaPedido,Pedidos.NPedido", dtPedidosPreparacion, -1)

            If dtPedidosPreparacion.Rows.Count > 0 Then

                Dim dtrPedido As DataRow = dtPedidosPreparacion.Rows(0)

                ' The series is the first character of the order number, so "A123" gives "A",
                ' which AsignarCodigo uses with Fecha.
                SeriePreparacion = Mid(ExtraeCampo(dtrPedido.Item("NPedido"), "", "dd/MM/yy"), 1, 1)
                NPreparacion = AsignarCodigo(SeriePreparacion, Fecha)
                NPreparacionModificando = ""

                ' The return fields come from the first order only, even when several orders are
                ' given.
                Devolucion = ExtraeCampo(dtrPedido.Item("Devolucion"), False, "dd/MM/yy")
                NMotivoDevolucionDefecto = ExtraeCampo(dtrPedido.Item("NMotivoDevolucionDefecto"), 0, "dd/MM/yy")
                NombreMotivoDevolucionDefecto = ExtraeCampo(dtrPedido.Item("NombreMotivoDevolucionDefecto"), "", "dd/MM/yy")
                ReferenciaMotivoDevolucionDefecto = ExtraeCampo(dtrPedido.Item("ReferenciaMotivoDevolucionDefecto"), "", "dd/MM/yy")

                If dtPedidos.Rows.Count = 1 Then
                    'La descripción lo crea con el pedido de cliente
                    Descripcion = Mid("Pedido Nº: '" & ExtraeCampo(dtrPedido.Item("NPedido"), "", "dd/MM/yy") & "'  Cliente: '" & ExtraeCampo(dtrPedido.Item("NomCliente"), "", "dd/MM/yy") & "'", 1, 150)
                    Observaciones = ExtraeCampo(dtrPedido.Item("Observaciones"), "", "dd/MM/yy")
                Else

                    Dim vistaPedidos As New DataView(dtPedidos)
                    ' ToTable with distinct set to True keeps one row per NCliente, so one row
                    ' means every order shares the first order's client.
                    Dim dtPedidosDistintoCliente As DataTable = vistaPedidos.ToTable(True, "NCliente")

                    If dtPedidosDistintoCliente.Rows.Count = 1 Then
                        Descripcion = Mid("Varios Pedidos'  Cliente: '" & ExtraeCampo(dtrPedido.Item("NomCliente"), "", "dd/MM/yy") & "'", 1, 150)
                    Else
                        Descripcion = "Varios Pedidos / Varios Clientes"
                    End If
                End If
                ' Every row of dtPedidos is passed here, not just the first.
                AñadirPedidosPreparacion(dtPedidos)
            End If
        End If
    End Sub

End Class
