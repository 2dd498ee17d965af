''' <summary>
''' A modal dialog for a warehouse terminal that records how much of one article line was prepared
''' at a storage location, optionally split across lots. The caller fills the public fields before
''' showing it and reads CantidadPreparada and dtLotes back when it returns OK. On load it shows the
''' current quantity and, if lot control applies, fills the lot grid from the location and from
''' dtLotes. Picking a new location reloads the lots and discards dtLotes. Accept checks sign,
''' confirmed quantity, stock, blocking, lot validation and the lot total before returning OK.
''' </summary>
Public Class dlgCantidadPreparadaTermAlm
    Public NPreparacion As String
    Public NPedido As String
    Public NArticulo As String
    Public Talla As String
    Public Color As String
    Public NMedida As String
    Public CantidadPreparar As Decimal
    Public CantidadPreparada As Decimal
    Public CantidadConfirmada As Decimal

    ''' <summary>
    ''' These four values identify the location used for the stock check and the lot lookup.
    ''' lbUbicacion_Click replaces them when the user picks a different location.
    ''' </summary>
    Public NAlmacen As String
    Public Pasillo As Integer
    Public Hilera As Integer
    Public Altura As Integer
    ''' <summary>
    ''' True when the location is blocked for outputs. Accept then asks for confirmation rather than
    ''' refusing.
    ''' </summary>
    Public Bloqueo As Boolean = False

    Public ControlLotes As Boolean

    ''' <summary>
    ''' Holds the per-lot quantities keyed by NLote, both coming in and going out. CargarLotes reads
    ''' it, Accept updates it or creates it, and a location change sets it to Nothing.
    ''' </summary>
    Public dtLotes As DataTable

    Private Sub dlgCantidadPreparadaTermAlm_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter and Escape go through the buttons, so keyboard use runs the same validation as a
        ' click.
        Select Case e.KeyCode
            Case Keys.Enter
                btnAceptar.PerformClick()
            Case Keys.Escape
                btnCancelar.PerformClick()
        End Select
    End Sub

    Private Sub dlgCantidadPreparadaTermAlm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Focus()

        ' The lot panel is shown only when both the global lot module and this article's lot
        ' control are on. Accept checks the same condition.
        If ModuloComun.ModuloControlLotes And ControlLotes Then
            pNLote.Visible = True
            CargarLotes()
        End If

        ' The whole text is selected so the first keypress replaces the starting value.
        txtCantidad.Text = CantidadPreparada.ToString
        txtCantidad.SelectionStart = 0
        txtCantidad.SelectionLength = txtCantidad.Text.Length
        txtCantidad.Focus()
    End Sub

    Private Sub CargarLotes()
        dgLotes.AutoGenerateColumns = False

        Dim dt As New DataTable
        ' The empty table created above is replaced by the lots stored at the current location.
        dt = clsDatosArticulo.CargarTablaLotes(NArticulo, Talla, Color, NAlmacen, Pasillo, Hilera, Altura)

        dt.Columns.Add("CantidadPreparada")

        dgLotes.DataSource = dt


        ' For each grid row, the quantity is copied from the dtLotes row with the same lot number.
        ' If the same lot appears twice, the last match wins. If dtLotes is Nothing, the cells
        ' keep what the load gave them.
        For Each f As DataGridViewRow In dgLotes.Rows
            If Not IsNothing(dtLotes) Then
                For Each DRLote As DataRow In dtLotes.Rows
                    If f.Cells(cNLote.Name).Value = ExtraeCampo(DRLote("NLote"), "", "dd/MM/yy") Then
                        f.Cells(cCantidad.Name).Value = ExtraeCampo(DRLote("CantidadPreparada"), 0, "dd/MM/yy")
                    End If
                Next
            End If
        Next
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If lbUbicacion.Text = "" Then
            MsgBox("Indique una ubicación.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The entry must have the same sign as CantidadPreparar, or the user must confirm. For
        ' example, with 5 to prepare and -2 entered, a Yes/No prompt appears. Negative entries
        ' skip the confirmed-quantity and stock checks below.
        If CDec(TextoNumerico(txtCantidad.Text, "0", -1, False)) < 0 Then
            If CantidadPreparar > 0 Then
                If MsgBox("Ha indicado una cantidad negativa y la cantidad a preparar es positiva. ¿Está seguro de continuar?",
                          MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
        Else
            If CantidadPreparar < 0 Then
                If MsgBox("Ha indicado una cantidad positiva y la cantidad a preparar es negativa. ¿Está seguro de continuar?",
                          MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
            Else
                ' With a confirmed quantity of 3, an entry of 2 is refused outright.
                If CDec(TextoNumerico(txtCantidad.Text, "0", -1, False)) < CantidadConfirmada Then
                    MsgBox("No se puede especificar una cantidad preparada menor que la cantidad confirmada. Quite cantidad de los bultos antes.",
                           MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If

            ' Stock is compared at the chosen location. BloquearSalidasSinStock turns the shortage
            ' into a hard stop. Without it, the user may confirm.
            If clsDatosArticulo.StockArticulo(NArticulo, Talla, Color, NAlmacen, Pasillo, Hilera, Altura, Nothing) < CDec(TextoNumerico(txtCantidad.Text, "0", -1, False)) Then
                If Aplicacion.BloquearSalidasSinStock Then
                    MsgBox("Atención: No hay stock suficiente en la ubicación especificada.", MsgBoxStyle.Exclamation)
                    Exit Sub
                Else
                    If MsgBox("No hay stock suficiente en la ubicación especificada. ¿Está seguro de continuar?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If
            End If
        End If

        If Bloqueo Then
            If MsgBox("La ubicacion especificada está bloqueada. ¿Está seguro de continuar?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        End If

        ' The value is stored before the lot checks, so an early exit below leaves this field
        ' changed even though the dialog stays open.
        CantidadPreparada = CDec(TextoNumerico(txtCantidad.Text, "0", -1, False))


        If ModuloComun.ModuloControlLotes And ControlLotes Then
            Dim SumaCantLote As Decimal = 0

            ' With lot control on, an empty grid blocks acceptance.
            If dgLotes.Rows.Count = 0 Then
                MsgBox("Atención, no existe ningún lote en la ubicación seleccionada", MsgBoxStyle.Information)
                Exit Sub
            End If

            ' Each grid row is validated, then checked against its own stock, added to the total,
            ' and merged into dtLotes.
            For Each r As DataGridViewRow In dgLotes.Rows
                'Comprobar que el lote esta realmente validado
                If Not clsDatosArticulo.LoteValidado(NArticulo, Talla, Color, CStr(r.Cells(cNLote.Name).Value)) Then
                    MsgBox("Atención, el lote " & r.Cells(cNLote.Name).Value & " no se encuentra validado",
                               MsgBoxStyle.Information)
                    Exit Sub
                End If


                ' A lot short of stock only raises a warning that the user can override.
                If CDec(ExtraeCampo(r.Cells(cCantidad.Name).Value, 0, "dd/MM/yy")) > CDec(r.Cells(cStock.Name).Value) Then
                    If MsgBox("No existe stock suficiente para el lote " & r.Cells(cNLote.Name).Value & ", desea continuar de todas formas?",
                           MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                        Exit Sub
                    End If
                End If

                SumaCantLote += CDec(ExtraeCampo(r.Cells(cCantidad.Name).Value, 0, "dd/MM/yy"))


                'Guardar datos lote
                Dim Encontrado As Boolean = False
                ' Rows whose NLote matches are updated in place. If dtLotes was Nothing, a new
                ' typed table is created, and every grid row is appended below as a new row
                ' holding its raw cell value.
                If Not IsNothing(dtLotes) Then
                    For Each dr As DataRow In dtLotes.Rows
                        If r.Cells(cNLote.Name).Value = dr("NLote") Then
                            dr("CantidadPreparada") = CDec(ExtraeCampo(r.Cells(cCantidad.Name).Value, 0, "dd/MM/yy"))
                            Encontrado = True
                        End If
                    Next
                Else
                    dtLotes = New dsAplicacion.DetallePreparacionLotesUbicacionDataTable
                End If

                If Not Encontrado Then
                    dtLotes.Rows.Add()
                    dtLotes.Rows(dtLotes.Rows.Count - 1)("NLote") = r.Cells(cNLote.Name).Value
                    dtLotes.Rows(dtLotes.Rows.Count - 1)("CantidadPreparada") = r.Cells(cCantidad.Name).Value
                End If
            Next

            'Comprobar que las suma de la cantidad a preparar en cada lote sea igual a la cantidad preparada
            If CantidadPreparada <> SumaCantLote Then
                ' For example, a total of 10 against lots of 4 and 5 (sum 9) is rejected, and the
                ' dialog stays open.
                MsgBox("Atención, no coindice la cantidad preparada con la suma de la cantidad preparada de cada lote", MsgBoxStyle.Information)
                Exit Sub
            End If
        End If


        ' Setting DialogResult closes the modal form and returns OK to the caller.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub txtCantidad_Click(sender As Object, e As EventArgs) Handles txtCantidad.Click
        ' An on-screen keypad opens, seeded with the current text, and writes back into
        ' txtCantidad through Foco.
        Dim dlg As New dlgTeclado
        dlg.Owner = Me

        dlg.Buffer = txtCantidad.Text
        dlg.Foco = txtCantidad
        dlg.numerico = True
        dlg.ShowDialog()
        dlg.Dispose()

        txtCantidad.SelectionStart = 0
        txtCantidad.SelectionLength = txtCantidad.Text.Length
    End Sub

    Private Sub txtCantidad_TextChanged(sender As Object, e As EventArgs) Handles txtCantidad.TextChanged
        FormatoTextBox(sender, 6)
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        DialogResult = DialogResult.Cancel
    End Sub

    Private Sub lbUbicacion_Click(sender As Object, e As EventArgs) Handles lbUbicacion.Click
        Dim dlg As New dlgAgregarUbicacionStockTerminalAlmacen
        dlg.Owner = Me

        ' The keypad dialog is preloaded only when the current location is complete, meaning a
        ' warehouse is set and all three positions are positive.
        If NAlmacen <> "" And Pasillo > 0 And Hilera > 0 And Altura > 0 Then
            dlg.NAlmacen = NAlmacen
            dlg.Pasillo = Pasillo.ToString
            dlg.Hilera = Hilera.ToString
            dlg.Altura = Altura.ToString
            dlg.BloqueoSalidas = Bloqueo
        End If

        If dlg.ShowDialog() = DialogResult.OK Then
            ' Lots are reloaded only when the location actually changed. dtLotes is cleared
            ' because its quantities belonged to the previous location.
            If NAlmacen <> dlg.NAlmacen Or Pasillo <> CInt(dlg.Pasillo) Or Hilera <> CInt(dlg.Hilera) Or Altura <> CInt(dlg.Altura) Then
                NAlmacen = dlg.NAlmacen
                Pasillo = dlg.Pasillo
                Hilera = dlg.Hilera
                Altura = dlg.Altura
                Bloqueo = dlg.BloqueoSalidas
                lbUbicacion.Text = NAlmacen & "-" & Pasillo.ToString & "-" & Hilera.ToString & "-" & Altura.ToString


                dtLotes = Nothing
                CargarLotes()
            End If
        End If
        dlg.Dispose()
    End Sub

    Private Sub dgLotes_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgLotes.CellClick
        If e.RowIndex >= 0 Then
            If e.ColumnIndex = cCantidad.Index Then
                ' This keypad starts empty. Its text replaces the lot cell, which Accept later
                ' reads through ExtraeCampo and CDec.
                Dim dlg As New dlgTeclado
                dlg.Owner = Me
                dlg.numerico = True
                dlg.ShowDialog()

                dgLotes.Rows(e.RowIndex).Cells(cCantidad.Name).Value = dlg.Texto.Text
                dlg.Dispose()
            End If
        End If
    End Sub
End Class
