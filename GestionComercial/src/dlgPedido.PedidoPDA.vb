<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgPedido
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    ''' <summary>
    ''' This public DataSet starts as Nothing until a caller assigns it.
    ''' </summary>
    Public dsXMLPedidoPDACargar As DataSet

End Class
