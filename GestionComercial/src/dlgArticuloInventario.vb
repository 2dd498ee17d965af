''' <summary>
''' Edits one inventory count line in a modal dialog. The caller fills the public fields, and the
''' Load handler copies them into the controls. The user may swap the article through a search
''' dialog, which reloads the article data and the recorded stock for the current warehouse location
''' and lot. Accepting checks the article, the lot and both quantities, writes them back into the
''' public fields and sets ok to True before closing. Cancelling closes with ok set to False, and
''' the caller reads ok and the fields once the dialog has closed.
''' </summary>
Public Class dlgArticuloInventario

    Public NArticulo As String
    Public Referencia As String
    Public Articulo As String
    Public Talla As String
    Public Color As String
    Public NLote As String
    Public Medida As String
    ''' <summary>
    ''' cantidad is the counted quantity. cantidadAnt holds the figure from txtStockAnt, which the
    ''' stock lookup fills. Both are shown on load and are read back from the text boxes only when
    ''' the dialog is accepted.
    ''' </summary>
    Public cantidad As Double
    Public cantidadAnt As Double
    ''' <summary>
    ''' ok is False after cancelling and True only after Aceptar has passed every check, so callers
    ''' should test it before using the other fields.
    ''' </summary>
    Public Confirmacion As Boolean
    Public ok As Boolean
    Public NInventario As String
    ''' <summary>
    ''' NAlmacen, NPasillo, Hilera and Altura are only read here, as the location passed to the
    ''' stock lookup.
    ''' </summary>
    Public NAlmacen As String
    Public Almacen As String
    Public NPasillo As String
    Public Hilera As String
    Public Altura As String
    Public Modificacion As Boolean
    ''' <summary>
    ''' Replaced whenever another article is picked, so ControlLotes refers to the article currently
    ''' on screen.
    ''' </summary>
    Private DatosArticulo As New clsDatosArticulo


    Private Sub dlgArticuloInventario_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' And binds tighter than Or, so this reads (not PDA mode and F21) or (PDA mode and
        ' Escape). PDA mode uses Escape and Return; the other mode uses F21, F22 and the minus
        ' key.
        If Not ModoPda2 And e.KeyCode = Keys.F21 Or ModoPda2 And e.KeyCode = Keys.Escape Then
            Cancelar()
        ElseIf (Not ModoPda2 And e.KeyCode = Keys.F22 Or ModoPda2 And e.KeyCode = Keys.Return) Then
            Aceptar()
        ElseIf Not ModoPda2 And e.KeyCode = Keys.Subtract Then '-
            BuscarArticulo()
        End If
    End Sub

    Private Sub BuscarArticulo()

        Dim dlg As dlgBuscadorArticulo

        dlg = New dlgBuscadorArticulo
        dlg.Owner = Me
        dlg.ShowDialog()

        If dlg.OK Then
            NArticulo = dlg.NArticulo
            Talla = dlg.Talla
            Color = dlg.Color
            Articulo = dlg.Nombre
            Referencia = dlg.Referencia
            lbArticulo.Tag = NArticulo
            lbArticulo.Text = Articulo
            lbReferencia.Text = Referencia
            DatosArticulo = New clsDatosArticulo
            With DatosArticulo
                ' Exact lookup by article number with the chosen size and colour. The stock below
                ' is for the dialog's location and the lot already typed, which may belong to the
                ' previous article.
                .CargarDatosDesdeColumna(NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Talla, Color, "", "", "", "", "", False, "", "")
                lbMedida.Text = .NMedidaArticuloDefecto
                txtStockAnt.Text = clsDatosArticulo.StockArticulo(NArticulo, Talla, Color, NAlmacen, NPasillo, Hilera, Altura, txtNLote.Text)
            End With
            lbTalla.Text = Talla
            lbColor.Text = Color
            txtStock.Focus()
            ' The lot controls are only shown here and are never hidden, so they stay visible if
            ' the new article has no lot control.
            If ModuloControlLotes And DatosArticulo.ControlLotes Then
                txtNLote.Visible = True
                Label2.Visible = True
            End If
        End If
        dlg.Dispose()
    End Sub

    Private Sub Cancelar()
        ok = False
        Me.Close()
    End Sub

    Private Sub Aceptar()
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '' COMPRUEBO QUE SE HAYA INDICADO UN ARTÍCULO --> CODIGO
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If CStr(lbArticulo.Tag) = "" Or lbTalla.Text = "" Or lbColor.Text = "" Then
            MsgBox("Debe indicar un artículo para poder continuar", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' A lot number is required only when the lot module is on and this article controls lots.
        If ModuloControlLotes Then
            If DatosArticulo.ControlLotes And txtNLote.Text = "" Then
                MsgBox("Debe indicar un Nº de Lote", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        ' Text that CDbl cannot read as a number is refused here, before ok is set.
        If Not IsNumeric(txtStock.Text) Or Not IsNumeric(txtStockAnt.Text) Then
            MsgBox("Debe indicar una cantidad valida", MsgBoxStyle.Exclamation)
            txtStock.Focus()
            Exit Sub
        End If
        cantidad = CDbl(txtStock.Text)
        cantidadAnt = CDbl(txtStockAnt.Text)
        Confirmacion = chConfirmacion.Checked
        Medida = lbMedida.Text
        NLote = txtNLote.Text
        ' ok is set only after every field has been copied, as the last step before closing.
        ok = True

        Me.Close()
    End Sub

    Private Sub dlgArticuloInventario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Loaded with an empty size and colour before CargarConfiguracionModulos, which reads
        ' ControlLotes to decide whether the lot controls appear.
        DatosArticulo.CargarDatosDesdeColumna(NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")
        CargarConfiguracionModulos()
        ' When an existing line is being modified, its lot cannot be changed.
        If Modificacion Then
            txtNLote.ReadOnly = True
        End If
        lbArticulo.Tag = NArticulo
        lbArticulo.Text = Articulo
        lbTalla.Text = Talla
        lbColor.Text = Color
        txtNLote.Text = NLote
        lbReferencia.Text = Referencia
        ' Implicit conversion turns the Doubles into text, which fires the TextChanged handlers
        ' and their formatting.
        txtStock.Text = cantidad
        txtStockAnt.Text = cantidadAnt
        lbMedida.Text = Medida
        txtStock.Focus()
    End Sub

    Private Sub CargarConfiguracionModulos()
        If ModuloControlLotes And DatosArticulo.ControlLotes Then
            txtNLote.Visible = True
            Label2.Visible = True
        End If
        If moduloSinTallaColor Then
            lbTalla.Visible = False
            lbColor.Visible = False
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub


    Private Sub txtStock_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtStock.GotFocus
        ' Selecting all the text on focus lets a typed count replace the old value.
        txtStock.SelectionStart = 0
        txtStock.SelectionLength = txtStock.Text.Length
    End Sub

    Private Sub txtStock_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStock.TextChanged
        FormatoTextBox(sender, 6)
        ' After FormatoTextBox has run, the caret is placed at the end so further typing appends.
        txtStock.SelectionStart = txtStock.Text.Length
        txtStock.SelectionLength = 0
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        BuscarArticulo()
    End Sub

    Private Sub txtStockAnt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStockAnt.TextChanged
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub txtNLote_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNLote.LostFocus
        ' Leaving the lot box re-queries the stock for that lot at the dialog's location and
        ' overwrites the previous-stock figure, including any value typed there by hand.
        txtStockAnt.Text = clsDatosArticulo.StockArticulo(NArticulo, Talla, Color, NAlmacen, NPasillo, Hilera, Altura, txtNLote.Text)
    End Sub
End Class
