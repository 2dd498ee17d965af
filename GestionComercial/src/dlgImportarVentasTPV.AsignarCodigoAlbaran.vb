Option Strict Off
Option Explicit On

Partial Public Class dlgImportarVentasTPV
    Inherits System.Windows.Forms.Form

#Region "Código generado por el Diseñador de Windows Forms "

#End Region

    Private Function AsignarCodigoAlbaran() As String

        Dim Datos As DataSet

        Datos = New DataSet

        ' Quotes in the series text are doubled for the SQL literal; the year part is the last two
        ' digits, e.g. 2024 gives "24".
        Call ModuloComun.ConsultaSQL("SELECT MAX(NAlbaran) as Maximo FROM Albaranes WHERE NAlbaran LIKE '" & Replace(cbSerieFacturas.Text, "'", "''") & Mid(Year(Date.Now), 3, 4) & "%'", Datos)

        If ExtraeCampo(Datos.Tables(0).Rows(0).Item(0), "", "dd/MM/yy") = "" Then
            AsignarCodigoAlbaran = Mid(Year(Date.Now), 3, 4) & "00001"
        Else
            ' The five characters after the series and the year hold the counter: "A2400017" gives 17, so the new number is
            ' "2400018".
            AsignarCodigoAlbaran = Mid(Year(Date.Now), 3, 4) & Format(Mid(ExtraeCampo(Datos.Tables(0).Rows(0).Item(0), "", "dd/MM/yy"), Len(cbSerieFacturas.Text) + 3, 5) + 1, "00000")
        End If

    End Function

End Class
