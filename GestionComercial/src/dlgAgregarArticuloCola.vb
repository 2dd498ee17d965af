''' <summary>
''' Adds labels of one article (size, colour, quantity and lot) to the label print queue
''' (clsDiseñosEtiquetas.AñadirArticuloAlBufer). The caller passes the article and, optionally,
''' the quantity and lot proposed.
''' </summary>
Public Class dlgAgregarArticuloCola
    ''' <summary>
    ''' Fields the caller sets before showing the dialog. Load copies them into the controls once,
    ''' so later changes to them are not shown.
    ''' </summary>
    Public nArticulo As String = ""
    Public NombreArticulo As String = ""
    Public CantidadImprimir As Integer = 1
    Public LoteImprimir As String = ""

    Private Sub dlgAgregarArticuloCola_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lbArticulo.Text = nArticulo & " - " & NombreArticulo
        txtTalla.Text = "NINGUNA"
        txtColor.Text = "NINGUNO"
        ' A quantity of zero or less from the caller is shown as 1. For example, CantidadImprimir
        ' = 0 puts "1" in txtCantidad.
        txtCantidad.Text = CStr(IIf(CantidadImprimir > 0, CantidadImprimir, 1))
        txtLote.Text = LoteImprimir
    End Sub

    Private Sub txtCantidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' A quantity of zero or less keeps the dialog open and leaves DialogResult unset.
        If CInt(TextoNumerico(txtCantidad.Text, "0")) <= 0 Then
            MsgBox("Debe indicar la cantidad de etiquetas", MsgBoxStyle.Information)
            txtCantidad.Focus()
            Exit Sub
        End If
        ' An emptied size or colour is sent as the same "NINGUNA"/"NINGUNO" placeholders that Load
        ' shows. The lot goes as typed, even when empty.
        clsDiseñosEtiquetas.AñadirArticuloAlBufer(nArticulo, IIf(txtTalla.Text = "", "NINGUNA", txtTalla.Text), IIf(txtColor.Text = "", "NINGUNO", txtColor.Text), CInt(TextoNumerico(txtCantidad.Text, "0")), , , txtLote.Text)
        ' OK is set only after the article has been queued.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
End Class
