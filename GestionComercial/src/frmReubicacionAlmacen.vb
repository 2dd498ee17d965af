''' <summary>
''' Stock relocation window of the warehouse terminal (frmTerminalAlmacen, "Movimientos de Stock"):
''' the relocation screen of dlgStockUbicacionPDA (choose a location, mark the articles and their
''' quantities, move them to the destination location) opened as a terminal window.
''' </summary>
Public Class frmReubicacionAlmacen
    Inherits dlgStockUbicacionPDA

    Public Sub New()
        MyBase.New()
        Me.Name = "frmReubicacionAlmacen"
        Me.Text = "Reubicación de Almacén"
    End Sub

End Class
