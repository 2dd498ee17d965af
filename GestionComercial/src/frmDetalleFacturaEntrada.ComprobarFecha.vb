' Checks that a date entered for an incoming invoice fits between the dates of its neighbouring
' invoices when a gap in the numbering is filled. ComprobarFecha finds the nearest invoices
' numbered above and below NHueco, within the selected series and the current year. It then
' compares dpFecha with their dates and returns False after a warning if the date falls outside
' them.
Partial Public Class frmDetalleFacturaEntrada
    Inherits System.Windows.Forms.Form

    Private Function ComprobarFecha(ByVal NHueco As String) As Boolean
        Dim Ds As New DataSet

        ComprobarFecha = False

        Dim FMayor As String
        Dim FMenor As String
        Dim Serie As String
        ' The series plus the last two digits of the current year form the number prefix, so
        ' series A in 2024 gives A24%. Neighbours are then picked by text comparison of NFactura
        ' against NHueco.
        Serie = cbSerie.Text
        'Busco fecha de Diferencia mayor
        ConsultaSQL("SELECT Fecha FROM FacturasEntrada WHERE  NFactura = (SELECT MIN(NFactura) From FacturasEntrada WHERE NFactura LIKE '" + _
                Replace(Serie, "'", "''") + _
                Mid(Year(Now.Date), 3, 2) + _
                "%' AND (NFactura > '" + Replace(NHueco, "'", "''") + "'))", Ds)

        If Ds.Tables(0).Rows.Count > 0 Then
            ' The stored date is read as dd/MM/yy and rewritten with a four-digit year for the
            ' messages and CDate.
            FMayor = Format(CDate(ExtraeCampo(Ds.Tables(0).Rows(0)("Fecha"), "", "dd/MM/yy")), "dd/MM/yyyy")
        Else
            FMayor = ""
        End If

        'Y la fecha de la Diferencia menor
        ConsultaSQL("SELECT * FROM FacturasEntrada WHERE NFactura = (SELECT MAX(NFactura) From FacturasEntrada WHERE  NFactura LIKE '" + _
         Replace(Serie, "'", "''") + _
         Mid(Year(Now.Date), 3, 2) + _
         "%' AND (NFactura < '" + Replace(NHueco, "'", "''") + "'))", Ds)

        If Ds.Tables(0).Rows.Count > 0 Then
            FMenor = Format(CDate(ExtraeCampo(Ds.Tables(0).Rows(0)("Fecha"), "", "dd/MM/yy")), "dd/MM/yyyy")
        Else
            FMenor = ""
        End If


        'Los compruebo
        If FMenor <> "" And FMayor <> "" Then
            ' A missing neighbour leaves that bound open, and when both are missing no check is
            ' made and True is returned.
            If dpFecha.Value.Date < CDate(FMenor) Or dpFecha.Value.Date > CDate(FMayor) Then
                MsgBox("La fecha de la factura debe estar comprendida entre el " & FMenor & " y el " & FMayor, MsgBoxStyle.Exclamation)
                Exit Function
            End If

        ElseIf FMenor <> "" And FMayor = "" Then
            If dpFecha.Value < CDate(FMenor) Then
                MsgBox("La fecha de la factura debe ser mayor o igual que el " & FMenor, MsgBoxStyle.Exclamation)
                Exit Function
            End If
        ElseIf FMenor = "" And FMayor <> "" Then
            If dpFecha.Value.Date > CDate(FMayor) Then
                MsgBox("La fecha de la factura debe ser menor o igual que el " & FMayor, MsgBoxStyle.Exclamation)
                Exit Function
            End If
        End If

        ComprobarFecha = True
    End Function

End Class
