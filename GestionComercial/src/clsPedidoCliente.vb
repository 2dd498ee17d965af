''' <summary>
''' How the customer's copy of a document is sent, as stored in TipoEnvioCopiaCliente (0: no copy).
''' </summary>
Public Class clsPedidoCliente
    Public Enum TiposEnvio
        Email = 1
        Postal = 2
        Fax = 3
    End Enum
End Class
