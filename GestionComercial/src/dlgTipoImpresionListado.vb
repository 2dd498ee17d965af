''' <summary>
''' Dialog for choosing which listing to print: Aceptar stores a numeric code in tipoListado (0 to
''' 5, with 3 when no other option is checked) and sets ok, while Cancelar sets ok False. On load
''' the VAT-type combo is filled from TiposIVA. The combo is shown only while the VAT-invoice option
''' is checked. Callers read ok, tipoListado and tipoIva after the dialog closes.
''' </summary>
Public Class dlgTipoImpresionListado

    ' 0 -> Facturas
    ' 1 -> Comisiones

    Public tipoListado As Integer
    ''' <summary>
    ''' Stays False if the form is closed without either button.
    ''' </summary>
    Public ok As Boolean
    Public tipoIva As String

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If rbFacturas.Checked = True Then
            tipoListado = 0
        ElseIf rbComisiones.Checked = True Then
            tipoListado = 1
        ElseIf rbListadoClientesBase.Checked = True Then
            tipoListado = 2
        ElseIf rbFacturasIva.Checked Then
            ' Only option 4 writes tipoIva, so other choices leave whatever value it last held.
            tipoIva = cbTipoIVA.Text
            tipoListado = 4
        ElseIf rbComisionesSubagentes.Checked = True Then
            tipoListado = 5
        Else
            'tipolistado 3 para el listado de iva
            tipoListado = 3
        End If
        ok = True
        Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        ok = False
        Close()
    End Sub

    Private Sub dlgTipoImpresionListado_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarCombos()
    End Sub

    Private Sub CargarCombos()
        Dim dtsTipoIva As New DataSet
        ConsultaSQL("SELECT * FROM TiposIVA ORDER BY NIVA", dtsTipoIva)
        cbTipoIva.Items.Clear()
        cbTipoIva.Items.Add("Todos")
        For Each fila As DataRow In dtsTipoIva.Tables(0).Rows
            cbTipoIva.Items.Add(fila.Item("Nombre"))
        Next
        If cbTipoIva.Items.Count > 0 Then
            cbTipoIva.SelectedIndex = 0
        End If
    End Sub

    Private Sub rbFacturasIva_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbFacturasIva.CheckedChanged
        If rbFacturasIva.Checked Then
            cbTipoIva.Visible = True
        Else
            cbTipoIva.Visible = False
        End If
    End Sub
End Class
