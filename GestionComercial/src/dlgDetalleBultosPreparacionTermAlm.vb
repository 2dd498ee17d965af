''' <summary>
''' Dialog listing the bultos of one order preparation, one grid row per client or per order
''' depending on the preparation's albaranado type, with each row's highest bulto number and a
''' prepared flag. On load it copies the preparation's bultos table into dtDetalleBultos, builds the
''' rows from the preparation detail and colours them in ActualizarEstadoBultos. The articles dialog
''' and the delete button change only that local copy. Aceptar writes the copy back to
''' PreparacionPedidos and calls ActualizarCantidadConfirmadaBultosVista, while Cancelar leaves the
''' preparation untouched.
''' </summary>
Public Class dlgDetalleBultosPreparacionTermAlm
    Public PreparacionPedidos As clsPreparacionPedidos

    ''' <summary>
    ''' Working copy of the bultos table, replaced on load and after the articles dialog returns OK;
    ''' it reaches the preparation only in btnAceptar_Click.
    ''' </summary>
    Public dtDetalleBultos As New dsAplicacion.DetalleBultosPreparacionDataTable



    Private Sub dlgDetalleBultosPreparacionTermAlm_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Enter
                btnAceptar.PerformClick()
            Case Keys.Escape
                btnCancelar.PerformClick()
        End Select

    End Sub



    Private Sub dlgDetalleBultosPreparacionTermAlm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call CargaValoresPredeterminados()

        ' PreparacionPedidos must be assigned before the form is shown, since loading reads it
        ' straight away.
        lbNPreparacion.Text = PreparacionPedidos.NPreparacion

        ' Copy keeps edits made here off the preparation's own table until they are accepted.
        dtDetalleBultos = PreparacionPedidos.dtDetalleBultos.Copy
        Call GeneraTabla()

    End Sub



    Private Sub CargaValoresPredeterminados()

        ' In client mode rows are grouped by client and their order cell is left empty, so the
        ' order column is hidden.
        If PreparacionPedidos.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente Then
            cNPedido.Visible = False
        Else
            cNPedido.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' A row is added each time the key differs from the previous non-empty key, so grouping
    ''' depends on the detail lines being ordered by that key; clients A, A, B, A give three rows A,
    ''' B, A. Lines with an empty key are skipped and do not reset the tracked key.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim i As Integer
        Dim NCliente, NPedido As String

        If PreparacionPedidos.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente Then

            NCliente = ""
            For Each LineaDetalle As dsAplicacion.DetallePreparacionPedidosRow In PreparacionPedidos.dtDetallePreparacion
                If NCliente <> LineaDetalle.NCliente And LineaDetalle.NCliente <> "" Then
                    NCliente = LineaDetalle.NCliente
                    i = dgBultos.Rows.Add()
                    dgBultos.Rows.Item(i).Cells(cNPedido.Name).Value = ""
                    dgBultos.Rows.Item(i).Cells(cNCliente.Name).Value = LineaDetalle.NCliente
                    dgBultos.Rows.Item(i).Cells(cNombreCliente.Name).Value = LineaDetalle.NombreCliente

                    dgBultos.Rows.Item(i).Cells(cNCliente.Name).Value = LineaDetalle.NCliente

                End If
            Next

        Else

            NPedido = ""
            For Each LineaDetalle As dsAplicacion.DetallePreparacionPedidosRow In PreparacionPedidos.dtDetallePreparacion
                If NPedido <> LineaDetalle.NPedido And LineaDetalle.NPedido <> "" Then
                    NPedido = LineaDetalle.NPedido
                    i = dgBultos.Rows.Add()
                    dgBultos.Rows.Item(i).Cells(cNPedido.Name).Value = LineaDetalle.NPedido

                    dgBultos.Rows.Item(i).Cells(cNCliente.Name).Value = LineaDetalle.NCliente
                    dgBultos.Rows.Item(i).Cells(cNombreCliente.Name).Value = LineaDetalle.NombreCliente

                    dgBultos.Rows.Item(i).Cells(cNCliente.Name).Value = LineaDetalle.NCliente

                End If
            Next
        End If
        ActualizarEstadoBultos()
    End Sub


    ''' <summary>
    ''' For each grid row, filters the preparation detail and the bultos copy by that row's client
    ''' or order, then compares summed prepared quantity with summed bulto quantity.
    ''' </summary>
    Private Sub ActualizarEstadoBultos()
        Dim dv As New DataView(dtDetalleBultos)
        Dim dvPedidos As New DataView(PreparacionPedidos.dtDetallePreparacion)
        Dim dtBultos_Arti, dtPedidos As DataTable

        Dim total_prep, total_ped As Decimal

        For Each fila As DataGridViewRow In dgBultos.Rows
            If PreparacionPedidos.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente Then
                dvPedidos.RowFilter = "NCliente='" & fila.Cells(cNCliente.Name).Value & "'"
                dv.RowFilter = "NCliente='" & fila.Cells(cNCliente.Name).Value & "'"
            Else
                dvPedidos.RowFilter = "NPedido='" & fila.Cells(cNPedido.Name).Value & "'"
                dv.RowFilter = "NPedido='" & fila.Cells(cNPedido.Name).Value & "'"

            End If

            dtPedidos = dvPedidos.ToTable
            dtBultos_Arti = dv.ToTable

            ' Compute returns DBNull when the filter matches no rows, so ExtraeCampo is given an
            ' empty string as the fallback for the bulto count.
            fila.Cells(cBultos.Name).Value = CStr(ModuloComun.ExtraeCampo(dtBultos_Arti.Compute("MAX(NBulto)", ""), "", "dd/MM/yy"))


            total_prep = ModuloComun.ExtraeCampo(dtPedidos.Compute("SUM(CantidadPreparada)", ""), 0, "dd/MM/yy")


            total_ped = ModuloComun.ExtraeCampo(dtBultos_Arti.Compute("SUM(Cantidad)", ""), 0, "dd/MM/yy")
            ' The zero test comes first so a row with no bulto quantity stays salmon "No" even
            ' when its prepared total is also 0. Otherwise 0 >= 0 would mark it green. With 10
            ' prepared, 6 in bultos gives yellow "No" and 10 gives green "Si".
            If total_ped = 0 Then
                fila.Cells(cPreparado.Name).Value = "No"
                fila.DefaultCellStyle.BackColor = Color.LightSalmon
            ElseIf total_ped >= total_prep Then
                fila.Cells(cPreparado.Name).Value = "Si"
                fila.DefaultCellStyle.BackColor = Color.LightGreen
            Else
                fila.Cells(cPreparado.Name).Value = "No"
                fila.DefaultCellStyle.BackColor = Color.FromArgb(252, 250, 148)
            End If
        Next

    End Sub


    Private Sub btnAceptar_Click(sender As System.Object, e As System.EventArgs) Handles btnAceptar.Click

        PreparacionPedidos.dtDetalleBultos = dtDetalleBultos.Copy

        ' The copy is assigned first so the refresh of confirmed quantities works on the accepted
        ' bultos.
        Call PreparacionPedidos.ActualizarCantidadConfirmadaBultosVista()

        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancelar_Click(sender As System.Object, e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel

    End Sub

    Private Sub dgConceptos_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgBultos.CellClick

    End Sub

    Private Sub dgBultos_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgBultos.CellContentClick

    End Sub

    ''' <summary>
    ''' Only the first selected row is passed on. The child gets its own copy, so the local table
    ''' changes only when the child returns OK and its table replaces it.
    ''' </summary>
    Private Sub btnVerBultos_Click(sender As System.Object, e As System.EventArgs) Handles btnVerBultos.Click
        If dgBultos.SelectedRows.Count > 0 Then
            Dim detalleArti As New dlgDetalleArticulosBultosPreparacionTermAlm
            detalleArti.Owner = Me
            detalleArti.PreparacionPedido = PreparacionPedidos
            detalleArti.dtDetalleBultos = dtDetalleBultos.Copy

            detalleArti.lbNPreparacion.Text = PreparacionPedidos.NPreparacion

            detalleArti.lbNPedido.Text = dgBultos.SelectedRows(0).Cells(cNPedido.Name).Value

            detalleArti.NCliente = dgBultos.SelectedRows(0).Cells(cNCliente.Name).Value
            detalleArti.lbCliente.Text = dgBultos.SelectedRows(0).Cells(cNombreCliente.Name).Value

            If detalleArti.ShowDialog() = DialogResult.OK Then
                dtDetalleBultos = detalleArti.dtDetalleBultos

                Call ActualizarEstadoBultos()
            End If

        End If


    End Sub

    Private Sub dgBultos_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgBultos.CellDoubleClick
        btnVerBultos.PerformClick()

    End Sub

    Private Sub btnEliminar_Click(sender As System.Object, e As System.EventArgs) Handles btnEliminar.Click
        If dgBultos.SelectedRows.Count > 0 Then
            For Each fila As DataGridViewRow In dgBultos.SelectedRows
                ' The view covers current rows only, so each deleted row leaves the view.
                Dim dv As New DataView(dtDetalleBultos, "", "NBulto,Referencia", DataViewRowState.CurrentRows)

                dv.RowFilter = IIf(PreparacionPedidos.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & fila.Cells(cNCliente.Name).Value & "'", "NPedido='" & fila.Cells(cNPedido.Name).Value & "'")


                ' Deleting index 0 repeatedly works because each deletion shrinks Count, until
                ' every bulto of the client or order is gone.
                While dv.Count > 0
                    dv.Delete(0)
                End While
                ' AcceptChanges removes the deleted rows from the local copy for good, but the
                ' preparation's table keeps them unless Aceptar is pressed.
                dtDetalleBultos.AcceptChanges()

                fila.Cells(cPreparado.Name).Value = "No"
                fila.Cells(cBultos.Name).Value = ""

                fila.DefaultCellStyle.BackColor = Color.LightSalmon


            Next
        End If



    End Sub


End Class
