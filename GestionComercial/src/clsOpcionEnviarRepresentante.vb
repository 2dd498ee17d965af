''' <summary>
''' Documents of which a representative may get a copy (clsRepresentante.CargaOpcionEnvioRepresentante
''' reads EnviarCopiaPedido, EnviarCopiaAlbaran or EnviarCopiaFactura by this number).
''' </summary>
Public Class clsOpcionEnviarRepresentante
    Public Enum TiposDocumentos
        Pedido = 0
        Albaran = 1
        Factura = 2
    End Enum
End Class
