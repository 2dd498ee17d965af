Partial Class frmListadoArtPendServiryFactVentas
    Inherits System.Windows.Forms.Form

End Class
