' Lets the due-dates dialog record a return for the selected paid and posted due date, then reload
' the grid, and builds the next remittance code as five zero-padded digits, an underscore and the
' current year.
Partial Public Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

#Region "Variables Globales"

#End Region

#Region "Devoluciones"

    'Creamos una devolución asociada al vencimiento
    Private Sub Devolucion()

        If dgVencimientos.SelectedRows.Count <= 0 Then Exit Sub

        ' Only the first selected row is used, even if several are selected.
        Dim row As DataRow = dgVencimientos.SelectedRows(0).DataBoundItem.Row

        ' The dialog opens only when the due date has a collection date and is marked "Sí" as posted; it
        ' stops when either is missing.
        If ExtraeCampo(row("FechaCobro"), "", "dd/MM/yy") = "" OrElse Not (row("Contabilizado") = "Sí") Then
            MsgBox("El vencimiento debe de estar pagado y contabilizado para poder incluir la devolución.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim f As New dlgDevolucion
        f.Owner = Me
        f.NFactura = row("NFactura")
        f.NVto = row("NVencimiento")
        f.importe = row("Total")
        f.ShowDialog()
        ' ShowDialog blocks, so the grid reloads only after the return dialog closes.
        Filtrar()

    End Sub

#End Region

#Region "Funciones"

    Private Function GeneraCodigoRemesa() As String

        Dim ds As New DataSet

        ' The remittance codes are zero-padded, so the text MAX over this year's codes also gives
        ' the highest number.
        ConsultaSQL("SELECT LEFT(MAX(NRemesa), 5) AS CodRemesa FROM VencimientosFacturas " & _
                    "WHERE (RIGHT(NRemesa, 4) = YEAR(GETDATE())) AND ISNUMERIC(LEFT(NRemesa, 5)) ='1'", ds)


        If ds.Tables(0).Rows.Count > 0 Then
            Try
                ' For example, "00042_2024" gives "00042", then 43, then "00043_" plus the year.
                ' If the conversion fails, the Catch restarts at 00001.
                GeneraCodigoRemesa = Format(CInt(ExtraeCampo(ds.Tables(0).Rows(0)("CodRemesa"), 0, "dd/MM/yy")) + 1, "00000") & "_" & Now.Year.ToString
            Catch ex As Exception
                GeneraCodigoRemesa = "00001_" & Now.Year.ToString
            End Try
        Else
            GeneraCodigoRemesa = "00001_" & Now.Year.ToString
        End If

    End Function

#End Region

End Class
