''' <summary>
''' Lists outgoing orders in the PENDIENTE or SERVIDO PARC state with a check column, then resets
''' the VAT type of each checked order and saves it. Load and the archived checkbox both rebuild
''' dtPedidos through RedibujaTabla, and Aceptar works from that table. Orders with per-line VAT
''' take each article's VAT. Other orders take the customer's VAT, falling back to the default type
''' from TiposIVA. Processing stops at the first failed save, and orders saved before it keep their
''' changes.
''' </summary>
Public Class dlgCambioIvaPedidoSalidaPorIvaCliente
    ''' <summary>
    ''' Replaced on every RedibujaTabla call, which also adds its CambiarIVA column.
    ''' </summary>
    Private dtPedidos As DataTable
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub


    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If dtPedidos.Rows.Count <= 0 Then
            MsgBox("No hay pedidos a actualizar.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Rows added before CambiarIVA existed hold null there, so the filter counts null as
        ' selected, the same as the grid's checked display.
        Dim dv As New DataView(dtPedidos, "ISNULL(CambiarIVA,'True')='True'", "NPedido", DataViewRowState.CurrentRows)
        If dv.Count <= 0 Then
            MsgBox("No se ha seleccionado ningún pedido.", MsgBoxStyle.Information)
            Exit Sub
        End If

        If MsgBox("¿Esta seguro de cambiar el tipo de iva de los pedidos seleccionados?", MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then
            Exit Sub
        End If

        ' Maximum equals the selected count so each processed row advances the bar one step. The
        ' buttons stay disabled so DoEvents cannot start a second run or close the dialog.
        pbProgreso.Visible = True : pbProgreso.Value = 0 : pbProgreso.Maximum = dv.Count
        btnAceptar.Enabled = False : btnCancelar.Enabled = False
        Application.DoEvents()

        ' Iterates a copy of the selected rows, so grid edits during DoEvents do not change the
        ' set being processed.
        Dim dtCambiar As DataTable = dv.ToTable
        Dim NTipoIVAPredeterminado As String = ""
        Dim dtTiposIva As New dsAplicacion.IvaDataTable
        ConsultaSQL("SELECT NIVA as NTipoIva FROM TiposIVA WHERE Predefinido='True'", dtTiposIva, -1)
        ' With no predefined VAT row, the fallback stays an empty string.
        If dtTiposIva.Rows.Count > 0 Then NTipoIVAPredeterminado = ExtraeCampo(dtTiposIva.Rows(0)("NTipoIVA"), "", "dd/MM/yy")

        Dim nModificados As Integer = 0
        For Each fila As DataRow In dtCambiar.Rows
            Dim spCambios As New clsPedidoSalida(ExtraeCampo(fila("NPedido"), "", "dd/MM/yy"))

            ' Orders where NPedido and NPedidoModificando differ are left unchanged and unsaved,
            ' but still advance the bar; they are not counted in the final message.
            If spCambios.NPedido = spCambios.NPedidoModificando Then
                'Cambio el iva
                'Caso de iva por linea cambio cada iva de cada detalle.
                'Caso de iva general cojo el del cliente y se lo aplico al detalle.
                If spCambios.IvaXLinea = True Then
                    For Each detalleIva As dsAplicacion.DetallePedidoSalidaRow In spCambios.dtDetallePedido
                        Dim dtIva As New DataTable
                        ' Doubling apostrophes keeps article codes containing quotes valid inside
                        ' the SQL literal.
                        ConsultaSQL("SELECT NIVA FROM Articulos WHERE NArticulo='" & detalleIva.NArticulo.ToString.Replace("'", "''") & "'", dtIva, -1)
                        ' An article with no matching row leaves that line's VAT as it was.
                        If dtIva.Rows.Count > 0 Then detalleIva.NTipoIva = ExtraeCampo(dtIva.Rows(0)("NIVA"), NTipoIVAPredeterminado, "dd/MM/yy")
                    Next
                Else
                    Dim clienteSp As New clsCliente(spCambios.NCliente)
                    spCambios.NTipoIva = clienteSp.NTipoIVA
                    ' Only if the customer has no VAT type does the order take the default, which
                    ' may itself be empty.
                    If spCambios.NTipoIva = "" Then spCambios.NTipoIva = NTipoIVAPredeterminado
                    For Each detalleIva As dsAplicacion.DetallePedidoSalidaRow In spCambios.dtDetallePedido
                        detalleIva.NTipoIva = spCambios.NTipoIva
                    Next
                End If

                Dim Err As String = ""
                ' On failure, the UI is restored and the dialog stays open, but orders already
                ' saved are not rolled back.
                If spCambios.Guardar(Err, False, True) = False Then
                    MsgBox("Error cambiando iva en pedidos: Error guardando pedido " & spCambios.NPedido & "." & vbNewLine & "Detalle del Error: " & Err, MsgBoxStyle.Critical)
                    pbProgreso.Visible = False
                    btnAceptar.Enabled = True : btnCancelar.Enabled = True
                    Exit Sub
                End If
                nModificados += 1
            End If

            ' The guard stops Value from exceeding Maximum, which ProgressBar rejects with an
            ' exception.
            If pbProgreso.Value < pbProgreso.Maximum Then
                pbProgreso.Value += 1
                Application.DoEvents()
            End If
        Next

        pbProgreso.Visible = False
        btnAceptar.Enabled = True : btnCancelar.Enabled = True

        MsgBox("Se ha modificado el tipo de IVA correctamente en " & nModificados.ToString & " pedidos.", MsgBoxStyle.Information)
        Me.Close()
    End Sub

    Private Sub dlgCambioIvaPedidoSalidaPorIvaCliente_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Tabla.AutoGenerateColumns = False
        RedibujaTabla()
    End Sub

    Private Sub RedibujaTabla()
        ' The IIf adds a clause that excludes archived orders unless the checkbox is ticked; null
        ' Archivado counts as not archived.
        dtPedidos = clsPedidoSalida.CargarTablaPedidos(" AND (Pedidos.Estado = 'PENDIENTE' OR Pedidos.Estado='SERVIDO PARC') " & IIf(ckIncluirArchivados.Checked, "", " AND ISNULL(Pedidos.Archivado,'False')='False'"), True, "", -1, True)
        dtPedidos.Columns.Add("CambiarIVA", GetType(Boolean))
        dtPedidos.Columns("CambiarIVA").DefaultValue = True
        Tabla.DataSource = dtPedidos

        ' Shows null cells as checked, matching the ISNULL default used when filtering.
        Tabla.Columns(cCambiarIVA.Name).DefaultCellStyle.NullValue = True
    End Sub

    ''' <summary>
    ''' Reloading builds a fresh table, so earlier checkbox choices are lost.
    ''' </summary>
    Private Sub ckIncluirArchivados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckIncluirArchivados.CheckedChanged
        RedibujaTabla()
    End Sub
End Class
