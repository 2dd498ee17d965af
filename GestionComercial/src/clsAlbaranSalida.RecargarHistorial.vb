' Loads the send history rows for the current NAlbaran from HistorialEnvioAlbaranes into
' dtHistorialEnvios.
Partial Public Class clsAlbaranSalida
#Region "Variables"
#End Region
#Region "Recarga de Datos"
    Public Sub RecargarHistorial()
        ' Doubled single quotes keep NAlbaran inside the SQL literal, and null ACliente or
        ' ARepresentante values come back as 0.
        ConsultaSQL("Select NAlbaran,FechaEnvio as Fecha,isnull(ACliente,0) as ACliente,isnull(ARepresentante,0) as ARepresentante " + _
                    " from HistorialEnvioAlbaranes where NAlbaran='" + Replace(Me.NAlbaran, "'", "''") + "'", Me.dtHistorialEnvios, -1)
    End Sub
#End Region
End Class
