Namespace Impresion

    ''' <summary>
    ''' The print preview as the delivery-note list names it (Impresion.dlgImprimir): the same
    ''' window as GestionComercial.dlgImprimir.
    ''' </summary>
    Public Class dlgImprimir
        Inherits Global.GestionComercial.dlgImprimir
    End Class

End Namespace
