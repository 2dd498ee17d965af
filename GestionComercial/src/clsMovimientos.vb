''' <summary>
''' Kinds of raw-material movement a production terminal records against an order, numbered as
''' the actions of dlgEntregaRecepcionConsumoMP (2 consumption, 3 return) that they open.
''' </summary>
Public Class clsMovimientos
    Public Enum TiposMovimiento
        ConsumoMateriasPrimas = 2
        DevoluciónMateriasPrimas = 3
    End Enum
End Class
