' Dialog that asks which listing to print and returns the choice through public fields, read by
' the caller after the form closes. On load it fills the IVA-type combo from the TiposIVA table;
' the combo is shown only while the IVA invoice option is checked. Accept sets tipoListado and ok,
' and Cancel clears ok.
Imports System.Windows.Forms

Public Class dlgTipoImpresionListado2
    ''' <summary>
    ''' Codes are 0 for invoices, 2 for the base client listing, 4 for invoices by IVA type, and 3
    ''' when none of those three options is checked.
    ''' </summary>
    Public tipoListado As Integer
    Public ok As Boolean
    Public tipoIva As String

    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If rbFacturas.Checked Then
            tipoListado = 0
        ElseIf rbListadoClientesBase.Checked Then
            tipoListado = 2
        ElseIf rbFacturasIva.Checked Then
            tipoIva = cbTipoIVA.Text
            tipoListado = 4
        Else
            tipoListado = 3
        End If
        ok = True
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Me.Close()
    End Sub

    Private Sub dlgTipoImpresionListado2_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        CargarCombos()
    End Sub

    Private Sub CargarCombos()
        Dim r As DataRow
        Dim ds As New DataSet

        ModuloComun.ConsultaSQL("SELECT * FROM TiposIVA ORDER BY NIVA", ds)

        cbTipoIVA.Items.Clear()
        cbTipoIVA.Items.Add("Todos")
        For Each r In ds.Tables(0).Rows
            cbTipoIVA.Items.Add(r("Nombre"))
        Next

        If cbTipoIVA.Items.Count > 0 Then cbTipoIVA.SelectedIndex = 0

    End Sub

    Private Sub rbFacturasIva_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbFacturasIva.CheckedChanged
        If rbFacturasIva.Checked Then
            cbTipoIVA.Visible = True
        Else
            cbTipoIVA.Visible = False
        End If
    End Sub

End Class
