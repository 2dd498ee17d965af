Public Class dlgTipoImpresionMasiva
    ''' <summary>
    ''' ok is set True only by Aceptar and False by Cancelar, so the caller can tell after the form
    ''' closes whether tipoImpresion and valorado were confirmed.
    ''' </summary>
    Public ok As Boolean
    Public valorado As Boolean
    Public tipoImpresion As Integer ' 0= Albaran 1= Hoja envio 2= Etiquetas

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The first checked option wins; if neither rbAlbaran nor rbHojaEnvio is checked, the
        ' choice falls through to 2 (Etiquetas).
        If rbAlbaran.Checked = True Then
            tipoImpresion = 0
        Else
            If rbHojaEnvio.Checked = True Then
                tipoImpresion = 1
            Else
                tipoImpresion = 2
            End If
        End If
        ok = True
        ' valorado is only ever set to True, so it otherwise keeps its earlier value.
        If rbValorado.Checked = True Then
            valorado = True
        End If
        Me.Close()
    End Sub

    Private Sub rbAlbaran_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAlbaran.CheckedChanged
        ' The valuation panel is shown only while Albaran is selected.
        If rbAlbaran.Checked Then
            pValorado.Visible = True
        Else
            pValorado.Visible = False
        End If
    End Sub


    Private Sub CargaConfiguracion()
        ' Tema Transportistas
        If ModuloComun.moduloTransportistas = False Then
            rbHojaEnvio.Visible = False
            rbEtiquetas.Visible = False
        End If
    End Sub

    Private Sub dlgTipoImpresionMasiva_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargaConfiguracion()
    End Sub
End Class
