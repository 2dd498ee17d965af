Partial Class frmInventarioAlmacen
    Inherits System.Windows.Forms.Form

End Class
