' A dialog that takes a month and year, reads the company's country and province from
' DatosEmpresa, and has clsIntrastat build an Intrastat table of issued invoices for that period.
' It then has clsIntrastat write that table to a file the user picks. Changing the month always
' resets the year, so the chosen period is never the current or a future month.
Imports System.Data.SqlClient

Public Class dlgGenerarArchivoIntrastatFacturasEmitidas

    Private Sub dlgGenerarArchivoIntrastatFacturasEmitidas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Preselects last month. In January this picks December, and the month handler then sets
        ' the year to last year.
        cbMes.SelectedIndex = cbMes.FindStringExact(TextoMes(Now.AddMonths(-1).Month))
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim Mensaje As String
        Dim tResultado As New DataTable
        Dim tAuxiliar As DataTable
        Dim strPaisEmpresa As String
        Dim strProvinciaEmpresa As String

        ConsultaSQL("SELECT NPais,NProvincia FROM DatosEmpresa", tResultado, -1)
        If tResultado.Rows.Count > 0 Then
            strPaisEmpresa = ExtraeCampo(tResultado.Rows(0).Item("NPais"), "", "dd/MM/yy")
            strProvinciaEmpresa = ExtraeCampo(tResultado.Rows(0).Item("NProvincia"), "", "dd/MM/yy")
        Else
            MsgBox("No se han especificado los datos de empresa", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Both company fields must be non-empty before generation starts.
        If strPaisEmpresa = "" Then
            MsgBox("No se ha especificado el país de la empresa", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If strProvinciaEmpresa = "" Then
            MsgBox("No se ha especificado la provincia de la empresa", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Mensaje = ""
        tAuxiliar = clsIntrastat.GenerarTablaIntrastatFacturacionEmitida(strPaisEmpresa, strProvinciaEmpresa, NumeroMes(Me.cbMes.Text), CInt(Me.udAño.Value), Mensaje)
        ' A non-empty Mensaje after the call is treated as failure, and the dialog stops before
        ' asking for a file.
        If Mensaje <> "" Then
            MsgBox(Mensaje, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' If the save dialog is cancelled, the generated table is dropped and no message is shown.
        If sfdGuardarArchivo.ShowDialog = Windows.Forms.DialogResult.OK Then
            clsIntrastat.GenerarArchivoIntrastat(sfdGuardarArchivo.FileName, tAuxiliar, Mensaje)
            If Mensaje <> "" Then
                MsgBox(Mensaje, MsgBoxStyle.Critical)
                Exit Sub
            Else
            End If
        Else

        End If
    End Sub

    Private Sub cbMes_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMes.SelectedIndexChanged
        ' Suppose the current month is 5. April gives this year, while May through December give
        ' last year.
        If (NumeroMes(cbMes.Text) < Now.Month) Then
            udAño.Value = Now.Year
        Else
            udAño.Value = Now.AddYears(-1).Year
        End If
    End Sub

End Class
