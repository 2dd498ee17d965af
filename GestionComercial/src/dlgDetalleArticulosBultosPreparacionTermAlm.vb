''' <summary>
''' Lets the user split the prepared quantities of one order, or of all orders of one customer, into
''' numbered packages (bultos) stored in the caller's dtDetalleBultos table, which the form reads
''' and rewrites directly. The grid always shows one bulto. Changing txtBulto reloads the grid
''' through ActualizarDatosControles. Edits to the shown bulto (add, delete, quantity change,
''' package type, paste, barcode scan) change the grid or type label and then call
''' ActualizarDatosdtDetalleBultos, which replaces that bulto's table rows. Scans come from a serial
''' reader polled by TimerLectorPuertoSerie, and TimerPanel briefly swaps the grid for an article or
''' error panel.
''' </summary>
Public Class dlgDetalleArticulosBultosPreparacionTermAlm
    ''' <summary>
    ''' Supplies TipoAlbaranado, which picks the scope of every filter here, and
    ''' dtDetallePreparacion, whose CantidadPreparada sums are the limits that packed quantities are
    ''' compared against. It must be set before the form loads, since Load already filters with it.
    ''' </summary>
    Public PreparacionPedido As clsPreparacionPedidos
    ''' <summary>
    ''' Customer number used as the filter when TipoAlbaranado is Cliente, so bultos then span all
    ''' of that customer's orders. Otherwise the filters use lbNPedido.Text instead, but NCliente is
    ''' still written into every new row.
    ''' </summary>
    Public NCliente As String
    ''' <summary>
    ''' Package lines shared with the caller and edited in place. Each row is one article, size,
    ''' colour and NMedida inside one NBulto. Every DataView and Compute here adds the NCliente or
    ''' NPedido filter, so rows of other orders or customers in the table are not counted,
    ''' renumbered or deleted.
    ''' </summary>
    Public dtDetalleBultos As dsAplicacion.DetalleBultosPreparacionDataTable

    ''' <summary>
    ''' Closes without RenumeraBultos. Rows already written into dtDetalleBultos by the edits in
    ''' this dialog are not undone here.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Renumbering runs before the result is set, so the caller receives bulto numbers with no
        ' gaps.
        RenumeraBultos()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Walks the scope's rows sorted by NBulto and gives each distinct number the next value in a
    ''' run that starts from the lowest existing number. For example, numbers 1,1,3,6 become
    ''' 1,1,2,3, and a set starting 2,5 becomes 2,3, since the run starts at the first value rather
    ''' than at 1. A new number is never larger than the old one, and the groups keep their relative
    ''' order.
    ''' </summary>
    Private Sub RenumeraBultos()
        Dim dvBultos As DataView
        Dim BultoAnterior, BultoActual As Integer

        'Los bultos están ordenados por Nº Bulto.
        'Vamos a renumerar los bultos para que sea una serie correlativa,
        'ya que si por ejemplo se borran bultos, quedarían huecos.
        'De esta forma, al borrar bultos o mover artículos de bulto, se renumerarán los bultos
        'para que siempre sean los primeros números y sin huecos.
        dvBultos = New DataView(dtDetalleBultos, IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & NCliente & "'", "NPedido='" & lbNPedido.Text & "'"), "NBulto", DataViewRowState.CurrentRows)

        ' An empty scope leaves nothing to renumber. Otherwise both counters start from the first,
        ' lowest, number.
        If dvBultos.Count > 0 Then
            BultoAnterior = CInt(dvBultos(0)("NBulto"))
            BultoActual = CInt(dvBultos(0)("NBulto"))
            For Each dr As DataRowView In dvBultos
                ' BultoAnterior holds the old number of the previous group, so a new group is
                ' detected by comparing old numbers. Only then does the output number advance by
                ' one.
                If BultoAnterior <> dr("NBulto") Then
                    BultoAnterior = dr("NBulto")
                    BultoActual = BultoActual + 1
                End If
                dr.Row("NBulto") = BultoActual
            Next
        End If
    End Sub


    ''' <summary>
    ''' Opens the scanner port through Principal each time the form is activated and finds it
    ''' closed, so scans can arrive while this form is in front.
    ''' </summary>
    Private Sub dlgDetalleArticulosBultosPreparacionTermAlm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If Not Principal.PuertoSerie.IsOpen Then
            Principal.IniciarLectorPuertoSerie()
        End If
    End Sub

    ''' <summary>
    ''' Polling is stopped before the port is closed. CerrarLectorPuertoSerie runs before
    ''' PuertoSerie.Close.
    ''' </summary>
    Private Sub dlgDetalleArticulosBultosPreparacionTermAlm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        TimerLectorPuertoSerie.Stop()
        TimerLectorPuertoSerie.Enabled = False
        If Principal.PuertoSerie.IsOpen Then
            Principal.CerrarLectorPuertoSerie()
            Principal.PuertoSerie.Close()
        End If
    End Sub

    Private Sub dlgDetalleArticulosBultosPreparacionTermAlm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' In a VB single-line If, both statements after the colon belong to the condition, so size
        ' and colour are hidden together only when moduloSinTallaColor is set.
        If moduloSinTallaColor Then cTalla.Visible = False : cColor.Visible = False

        ' Starts on the highest bulto of this order or customer. MaxNBulto gives 0 when the table
        ' only holds rows of other scopes, hence the fallback to 1. Changing txtBulto.Text raises
        ' TextChanged, which loads the grid for that bulto.
        If dtDetalleBultos.Rows.Count > 0 Then
            txtBulto.Text = MaxNBulto()
            If CInt(txtBulto.Text) <= 0 Then txtBulto.Text = "1"
        Else
            txtBulto.Text = "1"
        End If

        ' Scanner polling starts only after the first bulto is chosen, since each tick works on
        ' the bulto in txtBulto.
        TimerLectorPuertoSerie.Enabled = True
        TimerLectorPuertoSerie.Start()
    End Sub

    ''' <summary>
    ''' Highest NBulto within the current scope. Compute gives DBNull when no row matches, and
    ''' ExtraeCampo is passed 0 for that case. The scanner, paste and up-button checks treat
    ''' MaxNBulto()+1 as the one new bulto the user may open.
    ''' </summary>
    Private Function MaxNBulto() As Integer
        MaxNBulto = ExtraeCampo(dtDetalleBultos.Compute("MAX(NBulto)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & NCliente & "'", "NPedido='" & lbNPedido.Text & "'")), 0)
    End Function

    ''' <summary>
    ''' Moves up only while the current number is at most the highest used one, so the user can
    ''' reach exactly one empty bulto past the end. With bultos 1 to 3, going up from 3 gives 4, and
    ''' a further press stays on 4. Non-numeric text resets to 1.
    ''' </summary>
    Private Sub btnSubirBulto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSubirBulto.Click
        Dim MaxBulto As Integer

        If IsNumeric(txtBulto.Text) Then
            MaxBulto = MaxNBulto()
            If CInt(TextoNumerico(txtBulto.Text, "0")) <= MaxBulto Then txtBulto.Text = CInt(TextoNumerico(txtBulto.Text, "0")) + 1
        Else
            txtBulto.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Moves down one number but never below 1. Text that is not numeric resets to 1.
    ''' </summary>
    Private Sub btnBajarBulto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBajarBulto.Click
        If IsNumeric(txtBulto.Text) Then
            If CInt(txtBulto.Text) > 1 Then txtBulto.Text = CInt(TextoNumerico(txtBulto.Text, "0")) - 1
        Else
            txtBulto.Text = "1"
        End If
    End Sub

    ''' <summary>
    ''' Opens dlgTeclado in numeric mode with the current text as its buffer and txtBulto as its
    ''' focus control. Afterwards the whole text is selected, so the next typing replaces it.
    ''' </summary>
    Private Sub txtBulto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBulto.Click
        Dim Teclado As New dlgTeclado

        Teclado.Owner = Me
        Teclado.Buffer = txtBulto.Text
        Teclado.Foco = txtBulto
        Teclado.numerico = True
        Teclado.ShowDialog()

        txtBulto.SelectionStart = 0
        txtBulto.SelectionLength = txtBulto.Text.Length
    End Sub

    ''' <summary>
    ''' Every change of bulto number reloads the grid from dtDetalleBultos, so the grid mirrors the
    ''' bulto shown. FormatoTextBox runs on the box before the reload.
    ''' </summary>
    Private Sub txtBulto_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBulto.TextChanged
        FormatoTextBox(sender)
        ActualizarDatosControles()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from the table rows of the shown bulto in scope, sorted by Referencia.
    ''' CantidadPreparar is the prepared quantity summed over dtDetallePreparacion for the same
    ''' article, size, colour and NMedida. CantidadBultos is that key summed over every bulto in
    ''' dtDetalleBultos. For example, 10 prepared with 4 in this bulto and 3 in another shows 10 and
    ''' 7.
    ''' </summary>
    Private Sub ActualizarDatosControles()
        Dim dvBulto As New DataView(dtDetalleBultos, "NBulto='" & TextoNumerico(txtBulto.Text, "0") & "' AND " & IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & NCliente & "'", "NPedido='" & lbNPedido.Text & "'"), "Referencia", DataViewRowState.CurrentRows)
        Dim drv As DataRowView
        Dim ind As Integer

        dgConceptos.Rows.Clear()

        If dvBulto.Count > 0 Then
            ' All rows of one bulto carry the same package type, because
            ' ActualizarDatosdtDetalleBultos writes a single type on each of them, so the first
            ' row supplies the label. The Tag keeps the type number for the next write.
            drv = dvBulto(0)
            lbTipoBulto.Text = drv("NombreTipoBulto")
            lbTipoBulto.Tag = drv("NTipoBulto")
            For Each drv In dvBulto
                ind = dgConceptos.Rows.Add()
                dgConceptos.Rows(ind).Cells(cNArticulo.Name).Value = CStr(drv("NArticulo"))
                dgConceptos.Rows(ind).Cells(cReferencia.Name).Value = drv("Referencia")
                dgConceptos.Rows(ind).Cells(cConcepto.Name).Value = drv("NombreArticulo")
                dgConceptos.Rows(ind).Cells(cColor.Name).Value = drv("Color")
                dgConceptos.Rows(ind).Cells(cTalla.Name).Value = drv("Talla")
                dgConceptos.Rows(ind).Cells(cNMedida.Name).Value = drv("NMedida")
                dgConceptos.Rows(ind).Cells(cCantidadMedida.Name).Value = CStr(drv("CantidadMedida"))
                dgConceptos.Rows(ind).Cells(cCantidad.Name).Value = CStr(drv("Cantidad"))
                dgConceptos.Rows(ind).Cells(cCantidadPreparar.Name).Value = CStr(ExtraeCampo(PreparacionPedido.dtDetallePreparacion.Compute("SUM(CantidadPreparada)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & NCliente & "'", "NPedido='" & lbNPedido.Text & "'") & " AND NArticulo='" & CStr(drv("NArticulo")) & "' AND Talla='" & drv("Talla") & "' AND Color='" & drv("Color") & "' AND NMedida='" & drv("NMedida") & "'"), 0))
                dgConceptos.Rows(ind).Cells(cCantidadBultos.Name).Value = CStr(ExtraeCampo(dtDetalleBultos.Compute("SUM(Cantidad)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & NCliente & "'", "NPedido='" & lbNPedido.Text & "'") & " AND NArticulo='" & CStr(drv("NArticulo")) & "' AND Talla='" & drv("Talla") & "' AND Color='" & drv("Color") & "' AND NMedida='" & drv("NMedida") & "'"), 0))
            Next
        Else
            ' An empty bulto, including a new one past the highest number, shows the default
            ' package type. That type is what its rows get when the first article is written.
            Dim TBulto As New clsTipoBulto(clsTipoBulto.NTipoBultoDefecto)
            lbTipoBulto.Text = TBulto.Nombre
            lbTipoBulto.Tag = TBulto.NTipoBulto
        End If
    End Sub

    ''' <summary>
    ''' Writes the grid back as the whole content of the shown bulto. The bulto's rows in scope are
    ''' deleted, then one row per grid line is added, each carrying the package type from
    ''' lbTipoBulto.Tag. Nothing is written unless txtBulto holds a positive number. Callers update
    ''' the grid first and read CantidadBultos sums only after this call, since those sums come from
    ''' the table.
    ''' </summary>
    Private Sub ActualizarDatosdtDetalleBultos()
        Dim MaxBulto As Integer = MaxNBulto()
        Dim dv As DataView
        Dim Row As DataGridViewRow
        Dim TBulto As clsTipoBulto

        If IsNumeric(txtBulto.Text) Then
            If CInt(txtBulto.Text) > 0 Then
                ' Commits earlier edits so that rows deleted below are dropped by the second
                ' AcceptChanges instead of staying as Deleted rows. This also resets every
                ' RowState in the shared table.
                dtDetalleBultos.AcceptChanges()

                ' A type number of 0 is stored when the label's Tag is not numeric, or names a
                ' type that ExisteTipoBulto does not find.
                TBulto = New clsTipoBulto
                TBulto.NTipoBulto = 0

                If IsNumeric(lbTipoBulto.Tag) Then
                    If clsTipoBulto.ExisteTipoBulto(lbTipoBulto.Tag) Then
                        TBulto = New clsTipoBulto(lbTipoBulto.Tag)
                    End If
                End If

                dv = New DataView(dtDetalleBultos, "", "NBulto,Referencia", DataViewRowState.CurrentRows)
                dv.RowFilter = "NBulto='" & txtBulto.Text & "' AND " & IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & NCliente & "'", "NPedido='" & lbNPedido.Text & "'")
                ' Deleting always at index 0 works because a deleted row drops out of a
                ' CurrentRows view. The count falls by one each pass until the bulto is empty.
                While dv.Count > 0
                    dv.Delete(0)
                End While

                dtDetalleBultos.AcceptChanges()

                Row = New DataGridViewRow
                ' Each grid line becomes one new row with the bulto number from txtBulto and with
                ' this dialog's NPedido, NCliente and customer name. Cell values are passed to the
                ' typed add method as they stand.
                For Each Row In dgConceptos.Rows
                    dtDetalleBultos.AddDetalleBultosPreparacionRow(CInt(txtBulto.Text), Row.Cells(cNArticulo.Name).Value, Row.Cells(cReferencia.Name).Value, Row.Cells(cConcepto.Name).Value, Row.Cells(cTalla.Name).Value, Row.Cells(cColor.Name).Value, Row.Cells(cCantidad.Name).Value, Row.Cells(cNMedida.Name).Value, Row.Cells(cCantidadMedida.Name).Value, TBulto.NTipoBulto, TBulto.Referencia, TBulto.Nombre, TBulto.Alto, TBulto.Ancho, TBulto.Profundo, lbNPedido.Text, NCliente, lbCliente.Text)
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a package type from the search dialog, and only a numeric code is taken.
    ''' The bulto's rows are rewritten at once so all of them carry the new type. On an empty bulto
    ''' nothing is written yet, but the label keeps the choice for the next article added.
    ''' </summary>
    Private Sub lbTipoBulto_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbTipoBulto.Click
        Dim Buscador As New dlgBuscador

        Buscador.Owner = Me
        Buscador.TipoBuscador = dlgBuscador.Buscadores.TiposBultos
        Buscador.ShowDialog()


        If IsNumeric(Buscador.Codigo) Then
            lbTipoBulto.Tag = Buscador.Codigo
            lbTipoBulto.Text = Buscador.Nombre
            ActualizarDatosdtDetalleBultos()
        End If
    End Sub

    ''' <summary>
    ''' True only for a positive whole number in txtBulto. Unlike the scanner and paste checks, it
    ''' sets no upper limit against MaxNBulto.
    ''' </summary>
    Private Function BultoActualCorrecto() As Boolean
        Dim MaxBulto As Integer = MaxNBulto()
        Dim Bulto As Integer

        If IsNumeric(txtBulto.Text) Then
            Bulto = CInt(txtBulto.Text)
            If Bulto > 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Adds an article chosen in dlgAñadirArticuloBultoPreparacionTermAlm to the shown bulto. The
    ''' line is added only if its Referencia, size, colour and NMedida are not already in the grid;
    ''' an existing line is left as it is with no message. The quantity dialog starts at the
    ''' article's Cantidad when that is positive, else at 1.
    ''' </summary>
    Private Sub btnAñadirArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirArticulo.Click
        Dim AñadirArticulo As dlgAñadirArticuloBultoPreparacionTermAlm
        Dim dlgCantidad As dlgCantidadTermAlm
        Dim Index As Integer

        If BultoActualCorrecto() Then
            AñadirArticulo = New dlgAñadirArticuloBultoPreparacionTermAlm
            AñadirArticulo.Owner = Me
            AñadirArticulo.PreparacionPedido = PreparacionPedido
            AñadirArticulo.dtDetalleBultos = dtDetalleBultos
            AñadirArticulo.NCliente = NCliente
            AñadirArticulo.lbNPreparacion.Text = lbNPreparacion.Text
            AñadirArticulo.lbCliente.Text = lbCliente.Text
            AñadirArticulo.lbNPedido.Text = lbNPedido.Text
            AñadirArticulo.NBulto = CInt(txtBulto.Text)
            If AñadirArticulo.ShowDialog() = Windows.Forms.DialogResult.OK Then
                If ExisteArticuloTabla(AñadirArticulo.RowDetalleBulto) < 0 Then
                    dlgCantidad = New dlgCantidadTermAlm
                    dlgCantidad.Owner = Me
                    dlgCantidad.Cantidad = IIf(AñadirArticulo.RowDetalleBulto.Cantidad > 0, AñadirArticulo.RowDetalleBulto.Cantidad, 1)
                    If dlgCantidad.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Index = dgConceptos.Rows.Add()
                        dgConceptos.Rows(Index).Cells(cNArticulo.Name).Value = CStr(AñadirArticulo.RowDetalleBulto.NArticulo)
                        dgConceptos.Rows(Index).Cells(cReferencia.Name).Value = AñadirArticulo.RowDetalleBulto.Referencia
                        dgConceptos.Rows(Index).Cells(cConcepto.Name).Value = AñadirArticulo.RowDetalleBulto.NombreArticulo
                        dgConceptos.Rows(Index).Cells(cColor.Name).Value = AñadirArticulo.RowDetalleBulto.Color
                        dgConceptos.Rows(Index).Cells(cTalla.Name).Value = AñadirArticulo.RowDetalleBulto.Talla
                        dgConceptos.Rows(Index).Cells(cNMedida.Name).Value = AñadirArticulo.RowDetalleBulto.NMedida
                        dgConceptos.Rows(Index).Cells(cCantidadMedida.Name).Value = CStr(AñadirArticulo.RowDetalleBulto.CantidadMedida)
                        dgConceptos.Rows(Index).Cells(cCantidad.Name).Value = CStr(dlgCantidad.Cantidad)
                        dgConceptos.Rows(Index).Cells(cCantidadPreparar.Name).Value = CStr(ExtraeCampo(PreparacionPedido.dtDetallePreparacion.Compute("SUM(CantidadPreparada)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & NCliente & "'", "NPedido='" & lbNPedido.Text & "'") & " AND NArticulo='" & AñadirArticulo.RowDetalleBulto.NArticulo & "' AND Talla='" & AñadirArticulo.RowDetalleBulto.Talla & "' AND Color='" & AñadirArticulo.RowDetalleBulto.Color & "' AND NMedida='" & AñadirArticulo.RowDetalleBulto.NMedida & "'"), 0))
                        ' The prepared total is filled before the write, and the bulto total only
                        ' after it, because that sum reads the table and would otherwise miss the
                        ' new quantity.
                        ActualizarDatosdtDetalleBultos()
                        dgConceptos.Rows(Index).Cells(cCantidadBultos.Name).Value = CStr(ExtraeCampo(dtDetalleBultos.Compute("SUM(Cantidad)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & NCliente & "'", "NPedido='" & lbNPedido.Text & "'") & " AND NArticulo='" & AñadirArticulo.RowDetalleBulto.NArticulo & "' AND Talla='" & AñadirArticulo.RowDetalleBulto.Talla & "' AND Color='" & AñadirArticulo.RowDetalleBulto.Color & "' AND NMedida='" & AñadirArticulo.RowDetalleBulto.NMedida & "'"), 0))
                    End If
                End If
            End If
        Else
            MsgBox("El nº de bulto no es correcto.", MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>
    ''' Finds a grid line by Referencia, size, colour and NMedida (NArticulo is not compared) and
    ''' returns its index, or -1 when none matches. The add, paste and scan paths use it to decide
    ''' between a new line and a larger quantity.
    ''' </summary>
    Private Function ExisteArticuloTabla(ByVal Row As dsAplicacion.DetalleBultosPreparacionRow) As Integer
        Dim dg As DataGridViewRow

        For Each dg In dgConceptos.Rows
            If (Row.Referencia = dg.Cells(cReferencia.Name).Value) And (Row.Talla = dg.Cells(cTalla.Name).Value) And (Row.Color = dg.Cells(cColor.Name).Value) And (Row.NMedida = dg.Cells(cNMedida.Name).Value) Then
                Return dg.Index
            End If
        Next

        Return -1
    End Function

    ''' <summary>
    ''' Removes the selected line and rewrites the bulto. The rewrite runs even with nothing
    ''' selected, in which case it writes back the unchanged grid.
    ''' </summary>
    Private Sub btnEliminarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarArticulo.Click
        If dgConceptos.SelectedRows.Count > 0 Then
            dgConceptos.Rows.Remove(dgConceptos.SelectedRows(0))
        End If
        ActualizarDatosdtDetalleBultos()
    End Sub

    Private Sub dgConceptos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick

    End Sub

    ''' <summary>
    ''' Double-clicking a cell edits that line's quantity, and header clicks, with an index of -1,
    ''' are ignored. After the rewrite only this line's CantidadBultos is refreshed, since other
    ''' lines have different keys and their sums do not change.
    ''' </summary>
    Private Sub dgConceptos_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellDoubleClick
        Dim dlgCantidad As dlgCantidadTermAlm, Row As DataGridViewRow

        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Row = dgConceptos.Rows(e.RowIndex)
            dlgCantidad = New dlgCantidadTermAlm
            dlgCantidad.Owner = Me
            dlgCantidad.Cantidad = TextoNumerico(Row.Cells(cCantidad.Name).Value, "0")

            If dlgCantidad.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Row.Cells(cCantidad.Name).Value = dlgCantidad.Cantidad.ToString
                ActualizarDatosdtDetalleBultos()
                Row.Cells(cCantidadBultos.Name).Value = CStr(ExtraeCampo(dtDetalleBultos.Compute("SUM(Cantidad)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & NCliente & "'", "NPedido='" & lbNPedido.Text & "'") & " AND NArticulo='" & CStr(Row.Cells(cNArticulo.Name).Value) & "' AND Talla='" & Row.Cells(cTalla.Name).Value & "' AND Color='" & Row.Cells(cColor.Name).Value & "' AND NMedida='" & Row.Cells(cNMedida.Name).Value & "'"), 0))
            End If
        End If
    End Sub


    ''' <summary>
    ''' Pending move between btnMover and btnPegar. It is a detached row, since NewRow is never
    ''' added to the table, holding the source bulto, the scope, the article key and the quantity to
    ''' move. It is Nothing when no move is pending.
    ''' </summary>
    Private ArticuloBultoMover As dsAplicacion.DetalleBultosPreparacionRow
    ''' <summary>
    ''' First half of a move. With exactly one line selected in a bulto from 1 to MaxNBulto, it asks
    ''' how much to move. The amount must be above 0 and at most the line's quantity: with 5 on the
    ''' line, 2 is accepted and 6 is refused with a message. On success, btnPegar and
    ''' btnCancelarMover are enabled and btnMover is disabled until the move ends.
    ''' </summary>
    Private Sub btnMover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMover.Click
        Dim DlgCantidad As dlgCantidadTermAlm
        Dim Row As DataGridViewRow

        If dgConceptos.SelectedRows.Count = 1 Then
            ArticuloBultoMover = dtDetalleBultos.NewRow
            ArticuloBultoMover.NCliente = NCliente
            ArticuloBultoMover.NombreCliente = lbCliente.Text
            ArticuloBultoMover.NPedido = lbNPedido.Text
            ArticuloBultoMover.NBulto = TextoNumerico(txtBulto.Text, "0")
            If (ArticuloBultoMover.NBulto > 0) And (ArticuloBultoMover.NBulto <= MaxNBulto()) Then
                Row = dgConceptos.SelectedRows(0)
                DlgCantidad = New dlgCantidadTermAlm
                DlgCantidad.Owner = Me
                DlgCantidad.Cantidad = TextoNumerico(Row.Cells(cCantidad.Name).Value, "0")

                If DlgCantidad.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    If (DlgCantidad.Cantidad <= TextoNumerico(Row.Cells(cCantidad.Name).Value, "0")) And (DlgCantidad.Cantidad > 0) Then
                        ArticuloBultoMover.Cantidad = DlgCantidad.Cantidad
                        ArticuloBultoMover.NArticulo = TextoNumerico(Row.Cells(cNArticulo.Name).Value, "0")
                        ArticuloBultoMover.Referencia = Row.Cells(cReferencia.Name).Value
                        ArticuloBultoMover.NombreArticulo = Row.Cells(cConcepto.Name).Value
                        ArticuloBultoMover.Talla = Row.Cells(cTalla.Name).Value
                        ArticuloBultoMover.Color = Row.Cells(cColor.Name).Value
                        ArticuloBultoMover.NMedida = Row.Cells(cNMedida.Name).Value
                        ArticuloBultoMover.CantidadMedida = TextoNumerico(Row.Cells(cCantidadMedida.Name).Value, "1")

                        btnMover.Enabled = False
                        btnPegar.Enabled = True
                        btnCancelarMover.Enabled = True
                    Else
                        ArticuloBultoMover = Nothing
                        MsgBox("La cantidad especificada no es válida", MsgBoxStyle.Information)
                    End If
                End If
            Else
                ArticuloBultoMover = Nothing
            End If
        Else
            ArticuloBultoMover = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Second half of a move, run after the user sets txtBulto to the target bulto, which reloads
    ''' the grid with the target's lines. The source row is reduced in the table, or deleted when
    ''' the whole quantity moves, and then the target grid gains the amount and is written back.
    ''' With 5 in bulto 1 and 2 moved into bulto 3 holding 4, bulto 1 keeps 3 and bulto 3 has 6.
    ''' </summary>
    Private Sub btnPegar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPegar.Click
        Dim Fila As Integer
        Dim dv As DataView
        Dim Row As DataGridViewRow

        If Not ArticuloBultoMover Is Nothing Then
            Dim NBulto As Integer = TextoNumerico(txtBulto.Text, "0")
            ' The target may be any bulto from 1 to MaxNBulto()+1 other than the source. An
            ' out-of-range target shows a message but keeps the move pending, so the user can
            ' choose another bulto and paste again; every other outcome ends the move through
            ' btnCancelarMover.
            If (NBulto > 0) And (NBulto <= MaxNBulto() + 1) Then
                If CInt(TextoNumerico(txtBulto.Text, "0")) <> ArticuloBultoMover.NBulto Then
                    ' The source lookup uses the scope values saved in the pending row and matches
                    ' on NArticulo rather than Referencia. It sees only rows still current in the
                    ' table.
                    dv = New DataView(dtDetalleBultos, IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & ArticuloBultoMover.NCliente & "'", "NPedido='" & ArticuloBultoMover.NPedido & "'") & " AND NBulto='" & ArticuloBultoMover.NBulto.ToString & "' AND NArticulo='" & ArticuloBultoMover.NArticulo.ToString & "' AND Talla='" & ArticuloBultoMover.Talla & "' AND Color='" & ArticuloBultoMover.Color & "' AND NMedida='" & ArticuloBultoMover.NMedida & "'", "", DataViewRowState.CurrentRows)
                    If dv.Count > 0 Then
                        ' A source row holding less than the moved amount leaves both bultos
                        ' untouched. An equal amount removes the row, and AcceptChanges drops it
                        ' from the table at once.
                        If dv(0)("Cantidad") >= ArticuloBultoMover.Cantidad Then
                            If dv(0)("Cantidad") > ArticuloBultoMover.Cantidad Then
                                dv(0)("Cantidad") = dv(0)("Cantidad") - ArticuloBultoMover.Cantidad
                            Else
                                ' If this was the source bulto's last row, its number becomes a
                                ' gap until RenumeraBultos closes it on Aceptar.
                                dv(0).Delete()
                                dtDetalleBultos.AcceptChanges()
                            End If
                            Fila = ExisteArticuloTabla(ArticuloBultoMover)
                            ' A new target line gets its prepared total before the write and its
                            ' bulto total after it. An existing line only has its quantity raised:
                            ' a move leaves the total over all bultos unchanged, because what
                            ' leaves the source arrives here, so its CantidadBultos stays right.
                            If Fila < 0 Then
                                Fila = dgConceptos.Rows.Add()
                                Row = dgConceptos.Rows(Fila)
                                Row.Cells(cNArticulo.Name).Value = ArticuloBultoMover.NArticulo
                                Row.Cells(cReferencia.Name).Value = ArticuloBultoMover.Referencia
                                Row.Cells(cConcepto.Name).Value = ArticuloBultoMover.NombreArticulo
                                Row.Cells(cTalla.Name).Value = ArticuloBultoMover.Talla
                                Row.Cells(cColor.Name).Value = ArticuloBultoMover.Color
                                Row.Cells(cNMedida.Name).Value = ArticuloBultoMover.NMedida
                                Row.Cells(cCantidadMedida.Name).Value = ArticuloBultoMover.CantidadMedida
                                Row.Cells(cCantidad.Name).Value = ArticuloBultoMover.Cantidad
                                dgConceptos.Rows(Fila).Cells(cCantidadPreparar.Name).Value = CStr(ExtraeCampo(PreparacionPedido.dtDetallePreparacion.Compute("SUM(CantidadPreparada)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & ArticuloBultoMover.NCliente & "'", "NPedido='" & ArticuloBultoMover.NPedido & "'") & " AND NArticulo='" & ArticuloBultoMover.NArticulo & "' AND Talla='" & ArticuloBultoMover.Talla & "' AND Color='" & ArticuloBultoMover.Color & "' AND NMedida='" & ArticuloBultoMover.NMedida & "'"), 0))
                                ActualizarDatosdtDetalleBultos()
                                dgConceptos.Rows(Fila).Cells(cCantidadBultos.Name).Value = CStr(ExtraeCampo(dtDetalleBultos.Compute("SUM(Cantidad)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & ArticuloBultoMover.NCliente & "'", "NPedido='" & ArticuloBultoMover.NPedido & "'") & " AND NArticulo='" & ArticuloBultoMover.NArticulo & "' AND Talla='" & ArticuloBultoMover.Talla & "' AND Color='" & ArticuloBultoMover.Color & "' AND NMedida='" & ArticuloBultoMover.NMedida & "'"), 0))
                            Else
                                Row = dgConceptos.Rows(Fila)
                                Row.Cells(cCantidad.Name).Value = CStr(CDec(TextoNumerico(Row.Cells(cCantidad.Name).Value, "0")) + ArticuloBultoMover.Cantidad)
                                ActualizarDatosdtDetalleBultos()
                            End If
                            ' The pasted line becomes the only selected line.
                            If dgConceptos.SelectedRows.Count > 0 Then dgConceptos.SelectedRows(0).Selected = False
                            Row.Selected = True

                            btnCancelarMover.PerformClick()
                        Else ' No hay porque, se comprueba antes de visualizar el nº en el datagridview, el stock actual
                            btnCancelarMover.PerformClick()
                        End If
                    Else
                        btnCancelarMover.PerformClick()
                    End If

                Else ' Mismo bulto de origen
                    btnCancelarMover.PerformClick()
                End If

            Else ' NBulto no válido
                MsgBox("El nº de bulto especificado no es válido", MsgBoxStyle.Information)
            End If
        Else ' ArticuloBultoMover Is Nothing
            btnCancelarMover.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Ends any pending move and restores the three buttons to their idle state.
    ''' </summary>
    Private Sub btnCancelarMover_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelarMover.Click
        ArticuloBultoMover = Nothing
        btnMover.Enabled = True
        btnPegar.Enabled = False
        btnCancelarMover.Enabled = False
    End Sub

    Dim EditingControlNum As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Handles one barcode read per tick. A code starting with %B% opens a new bulto after the
    ''' highest one. Any other code must match an article in the database, and the shown bulto must
    ''' lie between 1 and MaxNBulto()+1. The scan first tries to raise a line already in this bulto
    ''' whose NMedida still has room, otherwise it adds a new line; room means the packed total is
    ''' below the prepared total.
    ''' </summary>
    Private Sub TimerLectorPuertoSerie_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLectorPuertoSerie.Tick
        Dim Referencia As String, ArticuloLeido As clsDatosArticulo
        Dim Bulto As Integer
        Dim CorrechoLeido As Boolean
        Dim ArticuloBultoPreparacion As dsAplicacion.DetalleBultosPreparacionRow
        Dim dv As DataView, NMedida As String
        Dim dlgMedidas As dlgMedidaArticuloBultoTermAlm, dlgCantidad As dlgCantidadTermAlm
        Dim CantidadMedida As Decimal
        Dim CantidadBulto As Decimal
        Dim dtMedidas As DataTable
        Dim NRowMedida As Integer
        Dim dvMedida As DataView
        Dim CantidadMedidaBulto As Decimal, CantidadMedidaPreparar As Decimal
        Dim drwMed As DataRowView
        Dim Row As DataGridViewRow
        Dim Fila As Integer
        Dim FilaArticulo As Integer
        Dim NewRow As DataGridViewRow

        Dim NMedidaDispMas As String
        Dim NumFila As Integer
        Dim CantidadMedidaBultoDisp As Decimal
        Dim CantidadMedidaPrepararDisp As Decimal
        Dim dtMedidasDisp As DataTable
        Dim dvMedidaDisp As DataView
        Dim CantidadBultoDisp As Decimal
        Dim CantidadPrepararDisp As Decimal
        Dim dlgMedidasDisp2 As dlgMedidaArticuloBultoTermAlm
        Dim dvTotBultosDisp As DataView
        Dim CantidadDispMas As Decimal
        Dim dlgCantidad2 As dlgCantidadTermAlm

        ' The timer is stopped for the whole tick so that, while the modal dialogs below wait, no
        ' further tick runs. It is restarted at the end, and on the two cancel exits by setting
        ' Enabled.
        TimerLectorPuertoSerie.Stop()
        TimerLectorPuertoSerie.Enabled = False

        If LectorPuertoSerie.DatosLeidos <> "" Then
            ' Only the listed characters are kept before the lookup. The shared buffer is cleared
            ' at once so the same read is not handled twice.
            Referencia = PermitirCaracteres(LectorPuertoSerie.DatosLeidos, "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ/*-+,.;:_#@|?¿¡!%$", 1, -1)
            LectorPuertoSerie.DatosLeidos = ""
            Application.DoEvents()
            ' A %B% code only moves to a new empty bulto. The resulting TextChanged clears the
            ' grid and shows the default package type.
            If Mid(Referencia, 1, 3) = "%B%" Then
                txtBulto.Text = MaxNBulto() + 1
            Else
                Bulto = TextoNumerico(txtBulto.Text, "0")
                ' Scans may also go into the one new bulto past the highest, the same limit the up
                ' button allows.
                If (Bulto > 0) And (Bulto <= MaxNBulto() + 1) Then
                    CorrechoLeido = False
                    ArticuloLeido = New clsDatosArticulo
                    ArticuloLeido.CargarDatosDesdeColumna(Referencia, clsDatosArticulo.ColumnasDatos.Referencia)
                    ' NArticulo 0 after loading by Referencia means the code matched no article.
                    If ArticuloLeido.NArticulo > 0 Then
                        ' Detached row that collects the scope, bulto and article data. It is
                        ' never added to the table; it only feeds ExisteArticuloTabla, the filters
                        ' and any new grid line.
                        ArticuloBultoPreparacion = dtDetalleBultos.NewRow
                        ArticuloBultoPreparacion.NPedido = lbNPedido.Text
                        ArticuloBultoPreparacion.NCliente = NCliente
                        ArticuloBultoPreparacion.NombreCliente = lbCliente.Text
                        ArticuloBultoPreparacion.NBulto = Bulto
                        ArticuloBultoPreparacion.NArticulo = ArticuloLeido.NArticulo
                        ArticuloBultoPreparacion.Referencia = ArticuloLeido.Referencia
                        ArticuloBultoPreparacion.NombreArticulo = ArticuloLeido.Nombre
                        ArticuloBultoPreparacion.Talla = ArticuloLeido.Talla
                        ArticuloBultoPreparacion.Color = ArticuloLeido.Color

                        lbArticulo.Text = ArticuloBultoPreparacion.NombreArticulo
                        lbColor.Text = ArticuloBultoPreparacion.Color
                        lbTalla.Text = ArticuloBultoPreparacion.Talla

                        ' Rows of this article, size and colour already in the shown bulto, for
                        ' any NMedida. When there are none, the scan goes straight to the new-line
                        ' path.
                        dv = New DataView(dtDetalleBultos, "NBulto='" & Bulto & "'" & IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, " AND NCliente='" & ArticuloBultoPreparacion.NCliente & "'", " AND NPedido='" & ArticuloBultoPreparacion.NPedido & "'") & " AND NArticulo='" & ArticuloBultoPreparacion.NArticulo & "' AND Talla='" & ArticuloBultoPreparacion.Talla & "' AND Color='" & ArticuloBultoPreparacion.Color & "'", "", DataViewRowState.CurrentRows)
                        If dv.Count > 0 Then
                            ' dtMedidas gathers, without duplicates, each NMedida already in this
                            ' bulto's grid that still has room. CorrechoLeido marks that the
                            ' new-line path must run, because some NMedida is full or has no grid
                            ' line; it is cleared again if any NMedida went into dtMedidas.
                            dtMedidas = New DataTable
                            NMedida = ""
                            CantidadMedida = 0.0
                            dtMedidas.Columns.Add("NMedida", NMedida.GetType)
                            dtMedidas.Columns.Add("CantidadMedida", CantidadMedida.GetType)
                            NRowMedida = 0
                            For Each drwMed In dv
                                NMedidaDispMas = drwMed("NMedida")
                                CantidadMedidaBulto = drwMed("CantidadMedida")
                                CantidadMedidaPreparar = ExtraeCampo(PreparacionPedido.dtDetallePreparacion.Compute("SUM(CantidadPreparada)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & ArticuloBultoPreparacion.NCliente & "'", "NPedido='" & ArticuloBultoPreparacion.NPedido & "'") & " AND NArticulo='" & ArticuloBultoPreparacion.NArticulo & "' AND Talla='" & ArticuloBultoPreparacion.Talla & "' AND Color='" & ArticuloBultoPreparacion.Color & "' AND NMedida='" & NMedidaDispMas & "'"), 0)

                                CantidadBulto = ExtraeCampo(dtDetalleBultos.Compute("SUM(Cantidad)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & ArticuloBultoPreparacion.NCliente & "'", "NPedido='" & ArticuloBultoPreparacion.NPedido & "'") & " AND NArticulo='" & ArticuloBultoPreparacion.NArticulo & "' AND Talla='" & ArticuloBultoPreparacion.Talla & "' AND Color='" & ArticuloBultoPreparacion.Color & "' AND NMedida='" & NMedidaDispMas & "'"), 0)
                                If CantidadBulto < CantidadMedidaPreparar Then 'Si NMedidaDisp no está ya preparado al completo
                                    ArticuloBultoPreparacion.NMedida = NMedidaDispMas
                                    ArticuloBultoPreparacion.CantidadMedida = CantidadMedidaBulto

                                    ' Only an NMedida already shown in the grid can be raised in
                                    ' place. One that is in the table but not in the grid sends
                                    ' the scan to the new-line path.
                                    NumFila = ExisteArticuloTabla(ArticuloBultoPreparacion)
                                    If NumFila >= 0 Then
                                        dvMedida = New DataView(dtMedidas, "NMedida='" & NMedidaDispMas & "'", "", DataViewRowState.CurrentRows)
                                        If dvMedida.Count <= 0 Then
                                            dtMedidas.Rows.Add(NMedidaDispMas, CantidadMedidaBulto)
                                        End If
                                    Else
                                        CorrechoLeido = True
                                    End If
                                Else
                                    CorrechoLeido = True
                                End If
                            Next
                            ' At least one NMedida can take more. A single one is used directly,
                            ' several are offered in dlgMedidaArticuloBultoTermAlm, and cancelling
                            ' that dialog leaves NMedida empty so the scan changes nothing.
                            If dtMedidas.Rows.Count >= 1 Then
                                CorrechoLeido = False
                                If dtMedidas.Rows.Count = 1 Then
                                    ArticuloBultoPreparacion.NMedida = ExtraeCampo(dtMedidas.Rows(0)("NMedida"), "", "dd/MM/yy")
                                    ArticuloBultoPreparacion.CantidadMedida = ExtraeCampo(dtMedidas.Rows(0)("CantidadMedida"), 1, "dd/MM/yy")
                                ElseIf dtMedidas.Rows.Count > 1 Then
                                    dlgMedidas = New dlgMedidaArticuloBultoTermAlm
                                    dlgMedidas.Owner = Me
                                    dlgMedidas.cbMedida.DisplayMember = "NMedida"
                                    dlgMedidas.cbMedida.ValueMember = "CantidadMedida"
                                    dlgMedidas.cbMedida.DataSource = dtMedidas
                                    If dlgMedidas.cbMedida.Items.Count > 0 Then dlgMedidas.cbMedida.SelectedIndex = 0
                                    If dlgMedidas.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                        ArticuloBultoPreparacion.NMedida = dlgMedidas.cbMedida.Text
                                        ArticuloBultoPreparacion.CantidadMedida = dlgMedidas.cbMedida.SelectedValue
                                    Else
                                        ArticuloBultoPreparacion.NMedida = ""
                                    End If
                                End If

                                If ArticuloBultoPreparacion.NMedida <> "" Then
                                    FilaArticulo = ExisteArticuloTabla(ArticuloBultoPreparacion)
                                    Row = dgConceptos.Rows(FilaArticulo)
                                    ' Reloading the article with the chosen NMedida gives
                                    ' UnidadesLector, the units one scan adds. If the reload finds
                                    ' no article, one unit is added instead.
                                    ArticuloLeido.CargarDatosDesdeColumna(ArticuloBultoPreparacion.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, , ArticuloBultoPreparacion.Talla, ArticuloBultoPreparacion.Color, ArticuloBultoPreparacion.NMedida)
                                    If ArticuloLeido.NArticulo > 0 Then
                                        CantidadMedidaPrepararDisp = ExtraeCampo(PreparacionPedido.dtDetallePreparacion.Compute("SUM(CantidadPreparada)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & ArticuloBultoPreparacion.NCliente & "'", "NPedido='" & ArticuloBultoPreparacion.NPedido & "'") & " AND NArticulo='" & ArticuloBultoPreparacion.NArticulo & "' AND Talla='" & ArticuloBultoPreparacion.Talla & "' AND Color='" & ArticuloBultoPreparacion.Color & "' AND NMedida='" & ArticuloBultoPreparacion.NMedida & "'"), 0)
                                        CantidadMedidaBultoDisp = ExtraeCampo(dtDetalleBultos.Compute("SUM(Cantidad)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & ArticuloBultoPreparacion.NCliente & "'", "NPedido='" & ArticuloBultoPreparacion.NPedido & "'") & " AND NArticulo='" & ArticuloBultoPreparacion.NArticulo & "' AND Talla='" & ArticuloBultoPreparacion.Talla & "' AND Color='" & ArticuloBultoPreparacion.Color & "' AND NMedida='" & ArticuloBultoPreparacion.NMedida & "'"), 0)
                                        ' The room left is prepared minus packed. With 10
                                        ' prepared, 8 packed and UnidadesLector 6, only 2 are
                                        ' left, which is below 6, so the quantity dialog opens at
                                        ' 2. With UnidadesLector 1, a single unit is added without
                                        ' asking.
                                        CantidadDispMas = CantidadMedidaPrepararDisp - CantidadMedidaBultoDisp
                                        If CantidadDispMas >= ArticuloLeido.UnidadesLector Then
                                            Row.Cells(cCantidad.Name).Value = CStr(CDec(TextoNumerico(Row.Cells(cCantidad.Name).Value, "0")) + ArticuloLeido.UnidadesLector)
                                        Else
                                            dlgCantidad = New dlgCantidadTermAlm
                                            dlgCantidad.Cantidad = CantidadDispMas
                                            If dlgCantidad.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                                Row.Cells(cCantidad.Name).Value = CStr(CDec(TextoNumerico(Row.Cells(cCantidad.Name).Value, "0")) + dlgCantidad.Cantidad)
                                            Else
                                                ' Cancelling the quantity leaves the grid and table
                                                ' unchanged. Setting Enabled restarts both timers
                                                ' before the early exit.
                                                TimerLectorPuertoSerie.Enabled = True
                                                TimerPanel.Enabled = True
                                                Exit Sub
                                            End If
                                        End If
                                    Else
                                        Row.Cells(cCantidad.Name).Value = CStr(CDec(TextoNumerico(Row.Cells(cCantidad.Name).Value, "0")) + 1)
                                    End If
                                    ' The table is written before the bulto total is read, so the
                                    ' labels show totals that include this scan.
                                    ActualizarDatosdtDetalleBultos()
                                    Row.Cells(cCantidadBultos.Name).Value = CStr(ExtraeCampo(dtDetalleBultos.Compute("SUM(Cantidad)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & ArticuloBultoPreparacion.NCliente & "'", "NPedido='" & ArticuloBultoPreparacion.NPedido & "'") & " AND NArticulo='" & ArticuloBultoPreparacion.NArticulo & "' AND Talla='" & ArticuloBultoPreparacion.Talla & "' AND Color='" & ArticuloBultoPreparacion.Color & "' AND NMedida='" & ArticuloBultoPreparacion.NMedida & "'"), 0))
                                    ' The article panel repeats this line's NMedida, quantity,
                                    ' prepared total and bulto total for the scan just made.
                                    lbMedida.Text = ArticuloBultoPreparacion.NMedida
                                    lbCantidad.Text = Row.Cells(cCantidad.Name).Value
                                    lbCantidadTotalPreparar.Text = Row.Cells(cCantidadPreparar.Name).Value
                                    lbCantidadTotalBultos.Text = Row.Cells(cCantidadBultos.Name).Value
                                    ArticuloAñadidoBulto()
                                End If
                            End If
                        Else
                            CorrechoLeido = True
                        End If
                        If CorrechoLeido Then
                            ' New-line path. It reads the prepared lines of this article, size and
                            ' colour in scope and collects, without duplicates, each NMedida whose
                            ' packed total is still below its prepared total. An NMedida in this
                            ' bulto's grid with room would already have been taken above, so the
                            ' one picked here gets a new line.
                            dvMedidaDisp = New DataView(PreparacionPedido.dtDetallePreparacion, IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & ArticuloBultoPreparacion.NCliente & "'", "NPedido='" & ArticuloBultoPreparacion.NPedido & "'") & " AND NArticulo='" & ArticuloBultoPreparacion.NArticulo & "' AND Talla='" & ArticuloBultoPreparacion.Talla & "' AND Color='" & ArticuloBultoPreparacion.Color & "'", "", DataViewRowState.CurrentRows)
                            If dvMedidaDisp.Count > 0 Then
                                dtMedidasDisp = New DataTable
                                NMedidaDispMas = ""
                                CantidadMedidaPrepararDisp = 0.0
                                dtMedidasDisp.Columns.Add("NMedida", NMedidaDispMas.GetType)
                                dtMedidasDisp.Columns.Add("CantidadMedida", CantidadMedidaPrepararDisp.GetType)
                                For Each drwMed In dvMedidaDisp
                                    NMedidaDispMas = drwMed("NMedida")
                                    ' On this path CantidadMedida comes from the prepared line,
                                    ' not from a bulto row.
                                    CantidadMedidaPrepararDisp = drwMed("CantidadMedida")
                                    CantidadPrepararDisp = ExtraeCampo(PreparacionPedido.dtDetallePreparacion.Compute("SUM(CantidadPreparada)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & ArticuloBultoPreparacion.NCliente & "'", "NPedido='" & ArticuloBultoPreparacion.NPedido & "'") & " AND NArticulo='" & ArticuloBultoPreparacion.NArticulo & "' AND Talla='" & ArticuloBultoPreparacion.Talla & "' AND Color='" & ArticuloBultoPreparacion.Color & "' AND NMedida='" & NMedidaDispMas & "'"), 0)
                                    CantidadMedidaBultoDisp = ExtraeCampo(dtDetalleBultos.Compute("SUM(Cantidad)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & ArticuloBultoPreparacion.NCliente & "'", "NPedido='" & ArticuloBultoPreparacion.NPedido & "'") & " AND NArticulo='" & ArticuloBultoPreparacion.NArticulo & "' AND Talla='" & ArticuloBultoPreparacion.Talla & "' AND Color='" & ArticuloBultoPreparacion.Color & "' AND NMedida='" & NMedidaDispMas & "'"), 0)
                                    If CantidadMedidaBultoDisp < CantidadPrepararDisp Then
                                        ArticuloBultoPreparacion.NMedida = NMedidaDispMas
                                        ArticuloBultoPreparacion.CantidadMedida = CantidadMedidaPrepararDisp

                                        dvTotBultosDisp = New DataView(dtMedidasDisp, "NMedida='" & NMedidaDispMas & "'", "", DataViewRowState.CurrentRows)
                                        If dvTotBultosDisp.Count <= 0 Then dtMedidasDisp.Rows.Add(NMedidaDispMas, CantidadMedidaPrepararDisp)
                                    End If
                                Next
                                ' Same choice as above: a single NMedida is used as is, several go
                                ' to the dialog, and a cancelled dialog adds nothing.
                                If dtMedidasDisp.Rows.Count >= 1 Then
                                    CorrechoLeido = False
                                    If dtMedidasDisp.Rows.Count = 1 Then
                                        ArticuloBultoPreparacion.NMedida = ExtraeCampo(dtMedidasDisp.Rows(0)("NMedida"), "", "dd/MM/yy")
                                        ArticuloBultoPreparacion.CantidadMedida = ExtraeCampo(dtMedidasDisp.Rows(0)("CantidadMedida"), 1, "dd/MM/yy")
                                    ElseIf dtMedidasDisp.Rows.Count > 1 Then
                                        dlgMedidasDisp2 = New dlgMedidaArticuloBultoTermAlm
                                        dlgMedidasDisp2.Owner = Me
                                        dlgMedidasDisp2.cbMedida.DisplayMember = "NMedida"
                                        dlgMedidasDisp2.cbMedida.ValueMember = "CantidadMedida"
                                        dlgMedidasDisp2.cbMedida.DataSource = dtMedidasDisp
                                        If dlgMedidasDisp2.cbMedida.Items.Count > 0 Then dlgMedidasDisp2.cbMedida.SelectedIndex = 0
                                        If dlgMedidasDisp2.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                            ArticuloBultoPreparacion.NMedida = dlgMedidasDisp2.cbMedida.Text
                                            ArticuloBultoPreparacion.CantidadMedida = dlgMedidasDisp2.cbMedida.SelectedValue
                                        Else
                                            ArticuloBultoPreparacion.NMedida = ""
                                        End If
                                    End If

                                    If ArticuloBultoPreparacion.NMedida <> "" Then
                                        ArticuloLeido.CargarDatosDesdeColumna(ArticuloBultoPreparacion.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, , ArticuloBultoPreparacion.Talla, ArticuloBultoPreparacion.Color, ArticuloBultoPreparacion.NMedida)
                                        If ArticuloLeido.NArticulo > 0 Then
                                            CantidadPrepararDisp = ExtraeCampo(PreparacionPedido.dtDetallePreparacion.Compute("SUM(CantidadPreparada)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & ArticuloBultoPreparacion.NCliente & "'", "NPedido='" & ArticuloBultoPreparacion.NPedido & "'") & " AND NArticulo='" & ArticuloBultoPreparacion.NArticulo & "' AND Talla='" & ArticuloBultoPreparacion.Talla & "' AND Color='" & ArticuloBultoPreparacion.Color & "' AND NMedida='" & ArticuloBultoPreparacion.NMedida & "'"), 0)
                                            CantidadBultoDisp = ExtraeCampo(dtDetalleBultos.Compute("SUM(Cantidad)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & ArticuloBultoPreparacion.NCliente & "'", "NPedido='" & ArticuloBultoPreparacion.NPedido & "'") & " AND NArticulo='" & ArticuloBultoPreparacion.NArticulo & "' AND Talla='" & ArticuloBultoPreparacion.Talla & "' AND Color='" & ArticuloBultoPreparacion.Color & "' AND NMedida='" & ArticuloBultoPreparacion.NMedida & "'"), 0)
                                            CantidadDispMas = CantidadPrepararDisp - CantidadBultoDisp
                                            ' Same room rule as above, but here the amount becomes
                                            ' the Cantidad of the new line rather than an addition
                                            ' to an existing one.
                                            If CantidadDispMas >= ArticuloLeido.UnidadesLector Then
                                                ArticuloBultoPreparacion.Cantidad = ArticuloLeido.UnidadesLector
                                            Else
                                                dlgCantidad2 = New dlgCantidadTermAlm
                                                dlgCantidad2.Cantidad = CantidadDispMas
                                                If dlgCantidad2.ShowDialog() = Windows.Forms.DialogResult.OK Then
                                                    ArticuloBultoPreparacion.Cantidad = dlgCantidad2.Cantidad
                                                Else
                                                    TimerLectorPuertoSerie.Enabled = True
                                                    TimerPanel.Enabled = True
                                                    Exit Sub
                                                End If
                                            End If
                                        Else
                                            ArticuloBultoPreparacion.Cantidad = 1
                                        End If
                                        ' The new line is written into the table before its bulto
                                        ' total is read, and then it becomes the only selected
                                        ' line.
                                        Fila = dgConceptos.Rows.Add()
                                        NewRow = dgConceptos.Rows(Fila)
                                        NewRow.Cells(cCantidad.Name).Value = ArticuloBultoPreparacion.Cantidad
                                        NewRow.Cells(cNArticulo.Name).Value = ArticuloBultoPreparacion.NArticulo
                                        NewRow.Cells(cReferencia.Name).Value = ArticuloBultoPreparacion.Referencia
                                        NewRow.Cells(cConcepto.Name).Value = ArticuloBultoPreparacion.NombreArticulo
                                        NewRow.Cells(cTalla.Name).Value = ArticuloBultoPreparacion.Talla
                                        NewRow.Cells(cColor.Name).Value = ArticuloBultoPreparacion.Color
                                        NewRow.Cells(cNMedida.Name).Value = ArticuloBultoPreparacion.NMedida
                                        NewRow.Cells(cCantidadMedida.Name).Value = ArticuloBultoPreparacion.CantidadMedida
                                        dgConceptos.Rows(Fila).Cells(cCantidadPreparar.Name).Value = CStr(ExtraeCampo(PreparacionPedido.dtDetallePreparacion.Compute("SUM(CantidadPreparada)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & ArticuloBultoPreparacion.NCliente & "'", "NPedido='" & ArticuloBultoPreparacion.NPedido & "'") & " AND NArticulo='" & ArticuloBultoPreparacion.NArticulo & "' AND Talla='" & ArticuloBultoPreparacion.Talla & "' AND Color='" & ArticuloBultoPreparacion.Color & "' AND NMedida='" & ArticuloBultoPreparacion.NMedida & "'"), 0))
                                        ActualizarDatosdtDetalleBultos()
                                        dgConceptos.Rows(Fila).Cells(cCantidadBultos.Name).Value = CStr(ExtraeCampo(dtDetalleBultos.Compute("SUM(Cantidad)", IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & ArticuloBultoPreparacion.NCliente & "'", "NPedido='" & ArticuloBultoPreparacion.NPedido & "'") & " AND NArticulo='" & ArticuloBultoPreparacion.NArticulo & "' AND Talla='" & ArticuloBultoPreparacion.Talla & "' AND Color='" & ArticuloBultoPreparacion.Color & "' AND NMedida='" & ArticuloBultoPreparacion.NMedida & "'"), 0))
                                        lbMedida.Text = ArticuloBultoPreparacion.NMedida
                                        lbCantidad.Text = NewRow.Cells(cCantidad.Name).Value
                                        lbCantidadTotalPreparar.Text = NewRow.Cells(cCantidadPreparar.Name).Value
                                        lbCantidadTotalBultos.Text = NewRow.Cells(cCantidadBultos.Name).Value
                                        If dgConceptos.SelectedRows.Count > 0 Then dgConceptos.SelectedRows(0).Selected = False
                                        NewRow.Selected = True
                                        ArticuloAñadidoBulto()
                                    End If
                                Else
                                    ' Every NMedida of the article is already fully packed across
                                    ' the bultos.
                                    ErrorAñadiendoArticulo("YA SE HA INTRODUCIDO TODA LA CANTIDAD A PREPARAR DEL ARTÍCULO")
                                End If
                            Else
                                ' The scope has no prepared line for this article, size and
                                ' colour.
                                ErrorAñadiendoArticulo("NO EXISTE EL ARTICULO EN " & IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "LOS PEDIDOS DEL CLIENTE", "EL PEDIDO"))
                            End If

                        End If
                    Else
                        ErrorAñadiendoArticulo("NO EXISTE EL ARTICULO EN LA BASE DE DATOS")
                    End If
                Else
                    ' The shown bulto is 0, not numeric, or more than one past the highest.
                    ErrorAñadiendoArticulo("EL Nº DE BULTO ACTUAL ES INCORRECTO")
                End If
            End If

        End If

        ' Polling resumes after every handled or empty read.
        TimerLectorPuertoSerie.Enabled = True
        TimerLectorPuertoSerie.Start()
    End Sub


    ''' <summary>
    ''' Shows the article panel over the grid and restarts TimerPanel from zero. Each scan therefore
    ''' keeps the panel up for a full interval before TimerPanel_Tick brings the grid back.
    ''' </summary>
    Private Sub ArticuloAñadidoBulto()
        TimerPanel.Stop()
        TimerPanel.Enabled = False
        PanelTabla.Visible = False
        PanelError.Visible = False
        PanelArticulo.Visible = True
        TimerPanel.Enabled = True
        TimerPanel.Start()
    End Sub

    ''' <summary>
    ''' Shows the message on the error panel with the same timed return to the grid, and plays
    ''' Error.WAV from the application folder. Any exception from the sound is caught and ignored,
    ''' so a missing or unreadable file does not stop scan handling.
    ''' </summary>
    Private Sub ErrorAñadiendoArticulo(ByVal TextoError As String)
        Dim SoundPlayer As System.Media.SoundPlayer

        lbTextoError.Text = TextoError

        TimerPanel.Stop()
        TimerPanel.Enabled = False
        PanelTabla.Visible = False
        PanelArticulo.Visible = False
        PanelError.Visible = True
        TimerPanel.Enabled = True
        TimerPanel.Start()

        Try
            SoundPlayer = New System.Media.SoundPlayer()
            SoundPlayer.SoundLocation = Application.StartupPath & "\Error.WAV"
            SoundPlayer.Play()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Lets the user return to the grid before TimerPanel does. TimerPanel keeps running, and its
    ''' tick only shows the grid again.
    ''' </summary>
    Private Sub btnOcultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOcultar.Click
        PanelArticulo.Visible = False
        PanelError.Visible = False
        PanelTabla.Visible = True
    End Sub

    ''' <summary>
    ''' Same as btnOcultar, used from the error panel.
    ''' </summary>
    Private Sub btnOcultareError_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOcultareError.Click
        PanelArticulo.Visible = False
        PanelError.Visible = False
        PanelTabla.Visible = True
    End Sub

    ''' <summary>
    ''' Works as a one-shot timer: it stops itself and returns to the grid. A panel therefore stays
    ''' up only until the first tick after ArticuloAñadidoBulto or ErrorAñadiendoArticulo started
    ''' it.
    ''' </summary>
    Private Sub TimerPanel_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerPanel.Tick
        TimerPanel.Stop()
        TimerPanel.Enabled = False
        PanelArticulo.Visible = False
        PanelError.Visible = False
        PanelTabla.Visible = True
    End Sub
End Class
