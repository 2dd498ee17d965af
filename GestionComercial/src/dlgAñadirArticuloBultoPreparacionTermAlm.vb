' Shows an order preparation as a grid so the user can pick one article to add to a bundle, and
' returns the choice as a new bundle-detail row. Before showing the form, the caller fills
' PreparacionPedido, NCliente, dtDetalleBultos and the order number label, because Load builds the
' grid from them. Load may hide columns and then fills the grid. Accept copies the selected grid
' row into RowDetalleBulto and returns OK.
Imports System.Windows.Forms.DataGridView
Imports System.Data.Odbc


Public Class dlgAñadirArticuloBultoPreparacionTermAlm

    ''' <summary>
    ''' Result of the dialog. Accept creates it from dtDetalleBultos but does not add it to that
    ''' table, so adding it is left to the caller.
    ''' </summary>
    Public RowDetalleBulto As dsAplicacion.DetalleBultosPreparacionRow
    Public PreparacionPedido As clsPreparacionPedidos
    Public NCliente As String
    Public NBulto As Integer
    ''' <summary>
    ''' Bundle lines already packed. This table supplies the schema for the new row and the
    ''' quantities already bundled per article.
    ''' </summary>
    Public dtDetalleBultos As dsAplicacion.DetalleBultosPreparacionDataTable
    Private EditingControlNum As DataGridViewTextBoxEditingControl

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click

        Me.Close()

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Without a selected row nothing is returned; the dialog stays open and shows a message
        ' instead.
        If dgConceptos.SelectedRows.Count > 0 Then

            RowDetalleBulto = dtDetalleBultos.NewDetalleBultosPreparacionRow

            With dgConceptos.SelectedRows(0)
                RowDetalleBulto.NArticulo = .Cells(cNArticulo.Name).Value
                RowDetalleBulto.Referencia = .Cells(cReferencia.Name).Value
                RowDetalleBulto.NombreArticulo = .Cells(cConcepto.Name).Value
                RowDetalleBulto.Talla = .Cells(cTalla.Name).Value
                RowDetalleBulto.Color = .Cells(cColor.Name).Value

                RowDetalleBulto.NMedida = .Cells(cNMedida.Name).Value
                ' The text passed as the second argument differs by column: "1" for measure
                ' quantity, "0" for prepared and bundled quantities.
                RowDetalleBulto.CantidadMedida = TextoNumerico(.Cells(cCantidadMedida.Name).Value, "1", -1, False)

                ' The proposed quantity is what remains unpacked: prepared minus already bundled.
                ' For example, 10 prepared and 4 bundled gives 6. It can be zero or negative when
                ' bundles already cover or exceed the preparation.
                RowDetalleBulto.Cantidad = CDec(ModuloComun.TextoNumerico(.Cells(cCantidadPreparar.Name).Value, "0", -1, False)) - CDec(ModuloComun.TextoNumerico(.Cells(cCantidadBultos.Name).Value, "0", -1, False))
            End With
            ' Setting DialogResult on a modal form closes it, so the caller can then read
            ' RowDetalleBulto.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MsgBox("Seleccione un artículo a añadir", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub dlgAñadirArticuloBultoPreparacionTermAlm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The columns are only hidden; size and colour values are still filled and copied on
        ' Accept.
        If moduloSinTallaColor Then
            cTalla.Visible = False
            cColor.Visible = False
        End If

        ActualizarDatosControles()

    End Sub


    Private Sub ActualizarDatosControles()
        Dim fila As Integer
        Dim RowPrep As DataRowView

        Dim vReferencia As String = ""
        Dim vTalla As String = ""
        Dim vColor As String = ""
        Dim vNMedida As String = ""

        ' Filters by client when albaranado is per client, otherwise by the order number label.
        ' Sorting by the four key columns places equal combinations next to each other for the
        ' loop below.
        Dim dvPreparacion As New DataView(PreparacionPedido.dtDetallePreparacion, _
                                          IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & NCliente & "'", "NPedido='" & lbNPedido.Text & "'"), _
                                          "Referencia,Talla,Color,NMedida", DataViewRowState.CurrentRows)

        For Each RowPrep In dvPreparacion

            ' Only the first row of each run of identical Referencia, Talla, Color and NMedida
            ' adds a grid line, so repeated preparation lines appear once.
            If vReferencia <> RowPrep.Item("Referencia") Or vTalla <> RowPrep.Item("Talla") Or vColor <> RowPrep.Item("Color") Or vNMedida <> RowPrep.Item("NMedida") Then
                vReferencia = RowPrep.Item("Referencia")
                vTalla = RowPrep.Item("Talla")
                vColor = RowPrep.Item("Color")
                vNMedida = RowPrep.Item("NMedida")

                fila = dgConceptos.Rows.Add

                dgConceptos.Rows(fila).Cells(cNArticulo.Name).Value = CStr(RowPrep.Item("NArticulo"))
                dgConceptos.Rows(fila).Cells(cReferencia.Name).Value = RowPrep.Item("Referencia")
                dgConceptos.Rows(fila).Cells(cConcepto.Name).Value = RowPrep.Item("Concepto")
                dgConceptos.Rows(fila).Cells(cColor.Name).Value = RowPrep.Item("Color")
                dgConceptos.Rows(fila).Cells(cTalla.Name).Value = RowPrep.Item("Talla")
                dgConceptos.Rows(fila).Cells(cNMedida.Name).Value = RowPrep.Item("NMedida")

                dgConceptos.Rows(fila).Cells(cCantidadMedida.Name).Value = CStr(RowPrep.Item("CantidadMedida"))

                ' Total prepared for this article, size, colour and measure under the same client
                ' or order filter. Compute returns DBNull when nothing matches, and the value goes
                ' through ExtraeCampo before becoming text.
                dgConceptos.Rows(fila).Cells(cCantidadPreparar.Name).Value = CStr(ExtraeCampo(PreparacionPedido.dtDetallePreparacion.Compute("SUM(CantidadPreparada)", _
                                                                                                                                IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & NCliente & "'", "NPedido='" & lbNPedido.Text & "'") & _
                                                                                                                                    " AND NArticulo='" & CStr(RowPrep.Item("NArticulo")) & "' AND Talla='" & RowPrep.Item("Talla") & "' AND Color='" & RowPrep.Item("Color") & "' AND NMedida='" & RowPrep.Item("NMedida") & "'"), 0, "dd/MM/yy"))


                ' The same filter applied to the bundle table gives the quantity already packed,
                ' which Accept subtracts from the prepared total.
                dgConceptos.Rows(fila).Cells(cCantidadBultos.Name).Value = CStr(ExtraeCampo(dtDetalleBultos.Compute("SUM(Cantidad)", _
                                                                                                                                IIf(PreparacionPedido.TipoAlbaranado = clsPreparacionPedidos.TiposAlbaranado.Cliente, "NCliente='" & NCliente & "'", "NPedido='" & lbNPedido.Text & "'") & _
                                                                                                                                    " AND NArticulo='" & CStr(RowPrep.Item("NArticulo")) & "' AND Talla='" & RowPrep.Item("Talla") & "' AND Color='" & RowPrep.Item("Color") & "' AND NMedida='" & RowPrep.Item("NMedida") & "'"), 0, "dd/MM/yy"))
            End If

        Next

    End Sub

End Class
