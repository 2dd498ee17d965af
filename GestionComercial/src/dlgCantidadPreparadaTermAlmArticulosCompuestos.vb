''' <summary>
''' A modal dialog that asks for the prepared quantity of an item at a warehouse location. The
''' caller fills the public fields before showing it. Load copies CantidadPreparada into the text
''' box, and clicking the location label opens a picker that can overwrite NAlmacen, Pasillo,
''' Hilera, Altura and Bloqueo. The accept button checks the entry's sign, stock and lock, writes
''' CantidadPreparada back and closes with OK, and the caller then reads the public fields.
''' </summary>
Public Class dlgCantidadPreparadaTermAlmArticulosCompuestos
    Public NPreparacion As String
    Public NPedido As String
    Public NArticulo As String
    Public Talla As String
    Public Color As String
    Public NLote As String
    Public NMedida As String
    ''' <summary>
    ''' CantidadPreparar is only compared by sign with the entered quantity and is never changed
    ''' here.
    ''' </summary>
    Public CantidadPreparar As Decimal
    Public CantidadPreparada As Decimal
    Public CantidadConfirmada As Decimal
    Public NAlmacen As String
    Public Pasillo As Integer
    Public Hilera As Integer
    Public Altura As Integer
    Public Bloqueo As Boolean = False
    ''' <summary>
    ''' When False, the stock comparison on accept is skipped entirely.
    ''' </summary>
    Public ComprobarStock As Boolean = True
    ''' <summary>
    ''' Enter and Escape go through PerformClick, so keyboard use runs the same checks as the
    ''' buttons.
    ''' </summary>
    Private Sub dlgCantidadPreparadaTermAlmArticulosCompuestos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter : btnAceptar.PerformClick()
            Case Keys.Escape : btnCancelar.PerformClick()
        End Select
    End Sub

    Private Sub dlgCantidadPreparadaTermAlmArticulosCompuestos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Focus()
        txtCantidad.Text = CantidadPreparada.ToString
        ' Selecting the whole text means the first typed digit replaces the old quantity.
        txtCantidad.SelectionStart = 0
        txtCantidad.SelectionLength = txtCantidad.Text.Length
        txtCantidad.Focus()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Accept refuses to close while the location label is blank.
        If lbUbicacion.Text = "" Then MsgBox("Indique una ubicación.", MsgBoxStyle.Information) : Exit Sub
        ' A negative entry asks for confirmation only when the quantity to prepare is positive,
        ' and it skips the stock check. For example, entering -2 with 5 to prepare prompts once.
        If CDec(TextoNumerico(txtCantidad.Text, "0", -1, False)) < 0 Then
            If CantidadPreparar > 0 Then
                If MsgBox("Ha indicado una cantidad negativa y la cantidad a preparar es positiva. ¿Está seguro de continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            End If
        Else
            If CantidadPreparar < 0 Then
                If MsgBox("Ha indicado una cantidad positiva y la cantidad a preparar es negativa. ¿Está seguro de continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
            End If
            If ComprobarStock Then
                ' Stock at this exact location and lot is compared with the entry: stock 3 with an
                ' entry of 5 prompts, and an entry of 3 does not.
                If clsDatosArticulo.StockArticulo(NArticulo, Talla, Color, NAlmacen, CStr(Pasillo), CStr(Hilera), CStr(Altura), NLote) < CDec(TextoNumerico(txtCantidad.Text, "0", -1, False)) Then
                    If MsgBox("No hay stock suficiente en la ubicación especificada. ¿Está seguro de continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
                End If
            End If
        End If
        ' The lock prompt comes after the other checks, so several prompts can appear in turn.
        ' Answering No to any of them leaves the dialog open with CantidadPreparada unchanged.
        If Bloqueo Then
            If MsgBox("La ubicacion especificada está bloqueada. ¿Está seguro de continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If
        ' CantidadPreparada is overwritten only here, so Cancel returns the caller's original
        ' value.
        CantidadPreparada = CDec(TextoNumerico(txtCantidad.Text, "0", -1, False))
        DialogResult = DialogResult.OK
    End Sub

    Private Sub txtCantidad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCantidad.Click
        Dim oTeclado As New dlgTeclado
        With oTeclado
            .Owner = Me
            .Buffer = txtCantidad.Text
            .Foco = txtCantidad
            .numerico = True
            .ShowDialog()
        End With
        oTeclado.Dispose()
        ' The text is reselected after the keyboard closes, so the next input replaces it.
        txtCantidad.SelectionStart = 0
        txtCantidad.SelectionLength = txtCantidad.Text.Length
    End Sub

    Private Sub txtCantidad_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCantidad.TextChanged
        ' This runs on every change, including the one made in Load.
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub lbUbicacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbUbicacion.Click
        Dim oUbicaciones As New dlgAgregarUbicacionStockTerminalAlmacen
        With oUbicaciones
            .Owner = Me
            ' The current location is passed to the picker only when a warehouse is set and all
            ' three coordinates are positive.
            If NAlmacen <> "" And Pasillo > 0 And Hilera > 0 And Altura > 0 Then
                .NAlmacen = NAlmacen : .Pasillo = Pasillo.ToString : .Hilera = Hilera.ToString : .Altura = Altura.ToString : .BloqueoSalidas = Bloqueo
            End If
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The fields and label update only when the chosen location differs. Picking the
                ' same place keeps Bloqueo as it was.
                If NAlmacen <> .NAlmacen Or Pasillo <> CInt(.Pasillo) Or Hilera <> CInt(.Hilera) Or Altura <> CInt(.Altura) Then
                    NAlmacen = .NAlmacen : Pasillo = CInt(.Pasillo) : Hilera = CInt(.Hilera) : Altura = CInt(.Altura) : Bloqueo = .BloqueoSalidas
                    lbUbicacion.Text = NAlmacen & "-" & Pasillo.ToString & "-" & Hilera.ToString & "-" & Altura.ToString
                End If
            End If
        End With
        oUbicaciones.Dispose()
    End Sub
End Class
