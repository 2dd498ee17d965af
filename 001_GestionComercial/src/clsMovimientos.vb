''' <summary>
''' Kinds of raw-material movement a production terminal records against an order.
''' </summary>
Public Class clsMovimientos
    Public Enum TiposMovimiento
        ConsumoMateriasPrimas = 0
        DevoluciónMateriasPrimas = 1
    End Enum
End Class
