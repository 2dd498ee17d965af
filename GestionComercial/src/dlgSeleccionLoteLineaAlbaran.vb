''' <summary>
''' Lets the user pick a lot for an item from a grid and returns that lot's number. The caller sets
''' the public fields before showing the form. On load they are displayed, and the grid is filled
''' from clsDatosArticulo.CargarTablaLotes, filtered by NArticulo, Talla and Color. Accepting with
''' the button or a double-click writes the chosen lot to NLote and closes with DialogResult OK.
''' </summary>
Public Class dlgSeleccionLoteLineaAlbaran

    Public NArticulo As String

    Public Articulo As String
    Public Talla As String
    Public Color As String
    Public NLote As String
    Public NMedida As String
    Public Cantidad As Decimal
    Public Salida As Boolean

    ''' <summary>
    ''' Closing here leaves NLote unchanged and does not set DialogResult to OK.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Close()
    End Sub


    Private Sub btnAceptar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub

    Private Sub Aceptar()
        If dgLotes.SelectedRows.Count = 0 Then
            MsgBox("Debe seleccionar un lote", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' When Salida is set, a lot with stock below Cantidad asks for confirmation instead of
        ' blocking the choice.
        If Salida And dgLotes.SelectedRows(0).Cells(cStock.Name).Value < Cantidad Then
            If MsgBox("Atención: No existe stock del lote seleccionado, ¿desea continuar de todos modos?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        NLote = dgLotes.SelectedRows(0).Cells(cNLote.Name).Value

        DialogResult = Windows.Forms.DialogResult.OK
        Close()

    End Sub

    Private Sub dlgSeleccionLoteLineaAlbaran_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If moduloSinTallaColor Then PanelTallaColor.Visible = False

        lbArticulo.Text = Articulo
        lbTalla.Text = Talla
        lbColor.Text = Color
        lbNMedida.Text = NMedida
        lbCantidad.Text = Cantidad

        dgLotes.DataSource = clsDatosArticulo.CargarTablaLotes(NArticulo, Talla, Color, Nothing, Nothing, Nothing, Nothing)


        Dim fila As DataGridViewRow
        For Each fila In dgLotes.Rows
            ' Rows whose stock covers Cantidad turn green: with Cantidad 5, a stock of 5 is green
            ' and a stock of 4 is salmon.
            If fila.Cells(cStock.Name).Value >= Cantidad Then
                fila.DefaultCellStyle.BackColor = Drawing.Color.LightGreen
            Else
                fila.DefaultCellStyle.BackColor = Drawing.Color.Salmon
            End If
        Next
    End Sub

    Private Sub dgLotes_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgLotes.DoubleClick
        Aceptar()
    End Sub
End Class
