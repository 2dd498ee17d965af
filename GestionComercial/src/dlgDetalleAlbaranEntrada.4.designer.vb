Partial Class dlgDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

End Class
