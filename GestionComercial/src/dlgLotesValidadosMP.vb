''' <summary>
''' Dialog listing the validated lots of one raw material and colour, both set by the caller through
''' public fields before showing it. Loading fills the labels and binds the lots table to the grid.
''' Accepting needs a selected row, copies its NLote into the public field and returns OK. Cancel
''' returns Cancel, and closing stops tmrLectorCodigosBarras.
''' </summary>
Public Class dlgLotesValidadosMP
    Public NMateriaPrima As Integer
    Public Color As String
    Public NLote As String

    Private dtLotes As New dsAplicacion.LotesValidadosDataTable
    Private PesoSoporte As Decimal = Decimal.Zero

    Private texto As System.Windows.Forms.DataGridViewTextBoxEditingControl

    Private Sub dlgLotesValidadosMP_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.tmrLectorCodigosBarras.Stop()
        Me.tmrLectorCodigosBarras.Enabled = False
    End Sub

    Private Sub dlgLotesValidadosMP_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Obtenemos los datos de la materia prima
        Dim obj As New clsMateriasPrimas(NMateriaPrima)
        Me.lbMateriaPrima.Text = obj.Nombre
        Me.lbColor.Text = Color

        ' Obtenemos los lotes validados de la materia prima
        Me.dtLotes = clsMateriasPrimas.CargarTablaLotesValidados(NMateriaPrima, Color, True)
        Me.dgLotesValidados.AutoGenerateColumns = False
        Me.dgLotesValidados.DataSource = Me.dtLotes

    End Sub

    Private Sub btnAceptar_Click(sender As System.Object, e As System.EventArgs) Handles btnAceptar.Click
        If Me.dgLotesValidados.SelectedRows.Count > 0 Then
            ' Only the first selected row is used.
            Me.NLote = ExtraeCampo(Me.dgLotesValidados.SelectedRows(0).DataBoundItem("NLote"), "", "dd/MM/yy")
            ' Setting DialogResult closes a modally shown form, after which the caller reads
            ' NLote.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MsgBox("Selecione un lote para poder aceptar.", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub btnCancelar_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
