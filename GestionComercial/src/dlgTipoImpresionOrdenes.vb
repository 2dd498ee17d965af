' Dialog for choosing a print design for orders, or none. The caller may set NDiseño before
' showing it so that design is preselected. After the dialog closes, the caller reads ok and
' NDiseño.
Imports System.Windows

Public Class dlgTipoImpresionOrdenes
    Public ok As Boolean
    Public NDiseño As String

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.ok = False
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Index 0 is the "<NINGUNO>" entry.
        If cbDiseño.SelectedIndex > 0 Then
            ' Keeps the text after the last " - ", so "Pedido - 12" gives "12".
            Me.NDiseño = cbDiseño.Text.Substring(cbDiseño.Text.LastIndexOf(" - ") + 3).Trim()
        Else
            ' An empty string means no design was chosen.
            Me.NDiseño = ""
        End If
        Me.ok = True
        Me.Close()
    End Sub

    Private Sub dlgTipoImpresionOrdenes_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call CargaComboDiseños()
        ' In PDA mode the fonts and form shrink, and the captions get key hints.
        If ModoAplicacion = ModosAplicacion.PDA Then
            Me.Font = New Font("Tahoma", 7)
            lbTexto.Font = New Font("Tahoma", 7, FontStyle.Bold)
            btnAceptar.Font = New Font("Tahoma", 7, FontStyle.Bold)
            btnCancelar.Font = New Font("Tahoma", 7, FontStyle.Bold)
            Me.Size = New Size(240, 170)
            btnAceptar.Text = "(E) " & btnAceptar.Text
            btnCancelar.Text = "(S) " & btnCancelar.Text
        End If

    End Sub

    Private Sub CargaComboDiseños()
        Dim s As DataTable
        Dim oRow As DataRow
        Dim oDiseño As clsDiseñosImpresion

        Me.cbDiseño.Items.Clear()

        Me.cbDiseño.Items.Add("<NINGUNO>")
        s = clsDiseñosImpresion.CargarTablaDiseños
        For Each oRow In s.Rows
            ' Entries read "Nombre - NDiseño", the format btnAceptar_Click parses.
            Me.cbDiseño.Items.Add(ExtraeCampo(oRow("Nombre"), "", "dd/MM/yy") & " - " & ExtraeCampo(oRow("NDiseño"), "", "dd/MM/yy"))
        Next
        ' If NDiseño is not a positive number, or loads no design, "<NINGUNO>" is selected.
        If CInt(TextoNumerico(NDiseño, "0")) > 0 Then
            oDiseño = New clsDiseñosImpresion(NDiseño)
            If oDiseño.NDiseño > 0 Then
                cbDiseño.Text = oDiseño.Nombre & " - " & oDiseño.NDiseño
            Else
                cbDiseño.SelectedIndex = 0
            End If
        Else
            Me.cbDiseño.SelectedIndex = 0
        End If
    End Sub

End Class
