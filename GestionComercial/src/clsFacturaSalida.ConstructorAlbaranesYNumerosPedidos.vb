' Builds the lists of order numbers linked to an outgoing invoice through its delivery notes, and
' lets the invoice be created from a table of delivery notes. Each query joins DetalleAlbaran to
' Albaranes by NAlbaran and filters on the invoice number. Results are joined with "/" into one
' string.
Imports System.Data.SqlClient
Imports GestionComercial.ModuloComun

Partial Public Class clsFacturaSalida

    ''' <summary>
    ''' Starts the instance with its variables reset, then loads the given delivery notes, stamped
    ''' with the current time.
    ''' </summary>
    Sub New(ByVal dtAlbaranes As DataTable)
        MyBase.New()
        'Inicializamos las variables
        InicializarVariables()
        ' This runs after InicializarVariables, so the reset does not wipe out the loaded delivery
        ' notes.
        CargarAlbaranesFactura(dtAlbaranes, Now, False, "A")
    End Sub
    ''' <summary>
    ''' With pedidoCliente True, the list holds the customer's own order numbers taken from Pedidos;
    ''' otherwise it holds the internal NPedido values. An invoice with no matching rows returns "".
    ''' </summary>
    Public Function ObtieneNumerosPedidosFactura(ByVal NFactura As String, ByVal pedidoCliente As Boolean) As String
        If pedidoCliente Then
            Dim dtPedidosCliente As New DataTable
            ' Single quotes in NFactura are doubled so the value stays inside the SQL literal.
            ' Because the WHERE clause tests Albaranes.NFactura, detail rows with no matching
            ' delivery note are dropped.
            ConsultaSQL("Select Distinct NPedidoCliente From Pedidos Where NPedido in (Select Distinct NPedido From DetalleAlbaran LEFT OUTER JOIN Albaranes ON Albaranes.NAlbaran=DetalleAlbaran.NAlbaran Where Albaranes.NFactura='" & Replace(NFactura, "'", "''") & "')", dtPedidosCliente, -1)
            Dim lista As String = ""
            For Each row As DataRow In dtPedidosCliente.Rows
                ' Each value gets a trailing "/". For rows 101 and 102 this builds "101/102/", and
                ' the next step trims it to "101/102".
                lista = lista & (ExtraeCampo(row("NPedidoCliente"), "", "dd/MM/yy") & "/")
            Next
            ' The guard avoids cutting a character from an empty string.
            If lista <> "" Then
                lista = Mid(lista, 1, lista.Length - 1)
            End If
            Return lista
        Else
            Dim dtPedidos As New DataTable
            ConsultaSQL("Select Distinct NPedido From DetalleAlbaran LEFT OUTER JOIN Albaranes ON Albaranes.NAlbaran=DetalleAlbaran.NAlbaran Where Albaranes.NFactura='" & Replace(NFactura, "'", "''") & "'", dtPedidos, -1)
            Dim lista As String = ""
            For Each row As DataRow In dtPedidos.Rows
                lista = lista & (ExtraeCampo(row("NPedido"), "", "dd/MM/yy") & "/")
            Next
            If lista <> "" Then
                lista = Mid(lista, 1, lista.Length - 1)
            End If
            Return lista
        End If
    End Function
    ''' <summary>
    ''' Same lists as ObtieneNumerosPedidosFactura, limited to detail lines with the given article,
    ''' size and color.
    ''' </summary>
    Public Function ObtieneNumerosPedidosLineaFactura(ByVal NFactura As String, ByVal Narticulo As String, ByVal Talla As String, ByVal Color As String, ByVal pedidoCliente As Boolean) As String
        If pedidoCliente Then
            Dim dtPedidosCliente As New DataTable
            ' All four filter values have their quotes doubled before they are put into the query.
            ConsultaSQL("Select Distinct NPedidoCliente From Pedidos Where NPedido in (Select Distinct NPedido From DetalleAlbaran LEFT OUTER JOIN Albaranes ON Albaranes.NAlbaran=DetalleAlbaran.NAlbaran Where Albaranes.NFactura='" & Replace(NFactura, "'", "''") & "' and DetalleAlbaran.NArticulo='" & Replace(Narticulo, "'", "''") & "' and DetalleAlbaran.Talla='" & Replace(Talla, "'", "''") & "' and DetalleAlbaran.Color='" & Replace(Color, "'", "''") & "')", dtPedidosCliente, -1)
            Dim lista As String = ""
            For Each row As DataRow In dtPedidosCliente.Rows
                lista = lista & (ExtraeCampo(row("NPedidoCliente"), "", "dd/MM/yy") & "/")
            Next
            If lista <> "" Then
                lista = Mid(lista, 1, lista.Length - 1)
            End If
            Return lista
        Else
            Dim dtPedidos As New DataTable
            ConsultaSQL("Select Distinct NPedido From DetalleAlbaran LEFT OUTER JOIN Albaranes ON Albaranes.NAlbaran=DetalleAlbaran.NAlbaran Where Albaranes.NFactura='" & Replace(NFactura, "'", "''") & "'  and DetalleAlbaran.NArticulo='" & Replace(Narticulo, "'", "''") & "' and DetalleAlbaran.Talla='" & Replace(Talla, "'", "''") & "' and DetalleAlbaran.Color='" & Replace(Color, "'", "''") & "'", dtPedidos, -1)
            Dim lista As String = ""
            For Each row As DataRow In dtPedidos.Rows
                lista = lista & (ExtraeCampo(row("NPedido"), "", "dd/MM/yy") & "/")
            Next
            If lista <> "" Then
                lista = Mid(lista, 1, lista.Length - 1)
            End If
            Return lista
        End If

    End Function

End Class
