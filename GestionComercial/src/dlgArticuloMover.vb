''' <summary>
''' Dialog that shows one article and lets the user edit its current and previous quantities,
''' handing results back through public fields. The caller fills the fields before showing it; Load
''' copies them into the controls and looks up the article's default measure, and Aceptar writes
''' cantidad, cantidadAnt and Medida back. The caller should read ok after the dialog closes before
''' using those values.
''' </summary>
Public Class dlgArticuloMover
    Public NArticulo As String
    Public Referencia As String
    Public Articulo As String
    Public Talla As String
    Public Color As String
    Public Medida As String
    Public NLote As String
    Public cantidad As Double
    Public cantidadAnt As Double

    ''' <summary>
    ''' Set True only by Aceptar after validation; Cancelar sets it False, and closing the window
    ''' any other way leaves it unchanged.
    ''' </summary>
    Public ok As Boolean


    Public NAlmacen As String
    Public Almacen As String
    Public NPasillo As String
    Public Hilera As String
    Public Altura As String


    Private Sub dlgArticuloMover_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' And binds tighter than Or, so this reads (not PDA mode and F21) or (PDA mode and
        ' Escape); the Aceptar branch pairs F22 with Enter the same way.
        If Not ModuloComun.ModoPda2 And e.KeyCode = Keys.F21 Or ModuloComun.ModoPda2 And e.KeyCode = Keys.Escape Then
            Cancelar()
        ElseIf Not ModuloComun.ModoPda2 And e.KeyCode = Keys.F22 Or ModuloComun.ModoPda2 And e.KeyCode = Keys.Enter Then
            Aceptar()
        End If
    End Sub


    Private Sub Cancelar()
        ok = False
        Me.Close()
    End Sub

    Private Sub Aceptar()
        ' The Tag holds NArticulo from Load, so an empty article code, size or colour blocks
        ' acceptance.
        If CStr(lbArticulo.Tag) = "" Or lbTalla.Text = "" Or lbColor.Text = "" Then
            MsgBox("Debe indicar un articulo para poder continuar", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Text that CDbl cannot read as a number is refused here, before ok is set.
        If Not IsNumeric(txtStock.Text) Or Not IsNumeric(txtStockAnt.Text) Then
            MsgBox("Debe indicar una cantidad valida", MsgBoxStyle.Exclamation)
            txtStock.Focus()
            Exit Sub
        End If
        cantidad = CDbl(txtStock.Text)
        cantidadAnt = CDbl(txtStockAnt.Text)

        ' If Load found no default measure row, this returns whatever text the label already had.
        Medida = lbMedida.Text

        ok = True
        Me.Close()
    End Sub

    Private Sub dlgArticuloMover_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim dsArticulo As DataSet

        lbArticulo.Tag = NArticulo
        lbArticulo.Text = Articulo
        lbTalla.Text = Talla
        lbColor.Text = Color
        lbReferencia.Text = Referencia
        ' The Double is converted to text implicitly here.
        txtStock.Text = cantidad
        txtStockAnt.Text = cantidadAnt

        ' Apostrophes are doubled so values containing them stay inside the SQL literals; only the
        ' first returned row is used.
        ModuloComun.ConsultaSQL("Select NMedidaArticulo From MedidasArticulosPorDefecto Where NArticulo='" & Replace(NArticulo, "'", "''") & "' and Talla='" & Replace(Talla, "'", "''") & "' and Color='" & Replace(Color, "'", "''") & "'", dsArticulo)
        If dsArticulo.Tables(0).Rows.Count > 0 Then
            lbMedida.Text = ExtraeCampo(dsArticulo.Tables(0).Rows(0).Item("NMedidaArticulo"), "", "dd/MM/yy")
        End If


        txtStock.Focus()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    Private Sub txtStock_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtStock.GotFocus
        ' Selecting all the text lets a new quantity replace the old one as soon as the user
        ' types.
        txtStock.SelectionStart = 0
        txtStock.SelectionLength = txtStock.Text.Length
    End Sub

    Private Sub txtStock_LostFocus(sender As System.Object, e As System.EventArgs) Handles txtStock.LostFocus
    End Sub

    Private Sub txtStock_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtStock.TextChanged
        FormatoTextBox(sender, 6)
    End Sub
End Class
