' Adds the order-list screen's actions for printing, emailing selected orders as PDF, generating
' supplier orders from stock needs and duplicating an order. Each handler reads the selected rows
' of Tabla, using the cNPedido column as the order number. It then opens a modal dialog and reads
' the dialog's properties once ShowDialog returns. Finally it passes those choices to shared
' clsPedidoSalida methods.
Imports ModelosAplicación
Imports CrystalDecisions.Shared
Partial Public Class frmControlPedidos
    Inherits System.Windows.Forms.Form

#Region "IMPRESIÓN"
    ''' <summary>
    ''' The dialog's choices pick the report. A line listing goes to Imprimir. Any other choice
    ''' builds a cross-table, whose first argument mirrors frm.listadoPedido.
    ''' </summary>
    Private Sub ImprimirPedidosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirPedidosToolStripMenuItem.Click
        Dim frm As New dlgTipoListadoPedido
        frm.Owner = Me
        frm.ShowDialog()
        If frm.ok = True Then
            If frm.listadoLineas = True Then
                ' The dialog exposes negative flags, so they are inverted here: "without
                ' valuation" becomes "valued", and "order listing" becomes the last argument's
                ' opposite.
                Imprimir(True, frm.NDiseño, Not frm.SinValorar, Not frm.listadoPedido)
            Else
                If frm.listadoPedido = True Then
                    ImprimirTablaCruzadaPedidos(True, frm.ImpresionResumen, frm.SinValorar)
                Else
                    ImprimirTablaCruzadaPedidos(False, frm.ImpresionResumen, frm.SinValorar)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Does nothing when no rows are selected. Otherwise it produces PDFs in the temp folder and
    ''' opens a single mail window with them attached.
    ''' </summary>
    Private Sub EnviarPorCorreoComoPDFToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnviarPorCorreoComoPDFToolStripMenuItem.Click
        If Tabla.SelectedRows.Count > 0 Then
            Dim frm As New dlgTipoListadoPedido
            frm.Owner = Me
            frm.ShowDialog()
            If frm.ok = True Then

                If frm.listadoLineas = True Then
                    Dim correo As New GestionComercial.SendFileTo.MAPI
                    For Each fila As DataGridViewRow In Tabla.SelectedRows
                        ' Each selected order is exported separately, with the PDF export format
                        ' requested. The file lookup below expects the export to be named "Pedido
                        ' <number>.pdf" in the temp folder.
                        clsPedidoSalida.Imprimir(fila.Cells(cNPedido.Name).Value, True, Not frm.SinValorar, frm.NDiseño, False, False, Nothing, True, ExportFormatType.PortableDocFormat, False, "")
                        ' An order whose file is not found is skipped, so the mail carries only
                        ' the PDFs that exist.
                        If System.IO.File.Exists(System.IO.Path.GetTempPath & "Pedido " & fila.Cells(cNPedido.Name).Value & ".pdf") = True Then
                            correo.AddAttachment(System.IO.Path.GetTempPath & "Pedido " & fila.Cells(cNPedido.Name).Value & ".pdf")
                        End If
                    Next
                    ' Called once after the loop, so all attachments go in the same message.
                    correo.SendMailPopup("", "")
                Else
                    ' For cross-table reports, all selected order numbers go into one list,
                    ' producing a single combined PDF.
                    Dim auxlista As New ArrayList
                    Dim correo As New GestionComercial.SendFileTo.MAPI
                    For Each fila As DataGridViewRow In Tabla.SelectedRows
                        auxlista.Add(fila.Cells(cNPedido.Name).Value)
                    Next
                    clsPedidoSalida.ImprimirTablaCruzada(auxlista, frm.listadoPedido, True, False, Nothing, True, ExportFormatType.PortableDocFormat, frm.ImpresionResumen, frm.SinValorar, "")
                    ' The combined report is attached under the fixed name "Pedidos varios.pdf".
                    correo.AddAttachment(System.IO.Path.GetTempPath & "Pedidos varios.pdf")
                    correo.SendMailPopup("", "")
                End If

            End If
        End If
    End Sub
#End Region

#Region "PEDIDOS Y ORDENES A PROVEEDOR SEGUN ARTICULOS NECESIDADES"
    Private Sub btnGenerarPedidosCompraYOrdenes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerarPedidosCompraYOrdenes.Click
        ' Requires the supplier-orders permission plus either the production permission or the
        ' production module being off. Because And/Or are not short-circuit, every ValidarPermiso
        ' call here runs.
        If ValidarPermiso("PEDIDOS PROVEEDOR", "", False) And (ValidarPermiso("MODULO PRODUCCION", "", False) Or moduloProduccion = False) Then


            ' The selected order numbers are collected in a dataset table, which is the form the
            ' needs calculation accepts.
            Dim dtPedidos As New dsAplicacion.PedidosDataTable
            If Not Tabla.SelectedRows.Count > 0 Then
                MsgBox("Seleccione uno o mas pedidos para poder continuar.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                Exit Sub
            End If
            For Each filaSel As DataGridViewRow In Tabla.SelectedRows
                dtPedidos.AddPedidosRow(filaSel.Cells(cNPedido.Name).Value)
            Next

            Dim frm As New dlgTipoCalculoCantidadesPedidos
            frm.Owner = Me
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then

                Dim dtArticulos As dsAplicacion.ArticulosNecesidadesDataTable

                ' The calculation type chosen in the dialog decides how each article's needed
                ' quantity is computed from these orders.
                dtArticulos = clsPedidoSalida.GenerarTablaNecesidadesStockArticulosPedidos(dtPedidos, frm.TipoCalculo)

                If frm.TipoCalculo = clsPedidoSalida.TiposCalculosNecesidadesStock.CantidadPendienteServirPedidosSeleccionados Then
                    For Each filaArt As dsAplicacion.ArticulosNecesidadesRow In dtArticulos

                    Next
                End If
                ' The computed needs are passed to the generation dialog, with OrigenPedidos set
                ' to True before it is shown.
                Dim frm2 As New dlgGenerarPedidosOrdenesArticulos
                frm2.Owner = Me
                frm2.dtArticulosNecesidades = dtArticulos
                frm2.OrigenPedidos = True
                frm2.ShowDialog()

            End If
        End If
    End Sub
#End Region
#Region "DUPLICAR PEDIDO "
    ''' <summary>
    ''' Only the first selected row is duplicated, even when several are selected.
    ''' </summary>
    Private Sub btnDuplicar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDuplicar.Click
        If Tabla.SelectedRows.Count > 0 Then
            Dim resp As Object = MsgBox("¿Desea duplicar el pedido '" & Me.Tabla.SelectedRows(0).Cells(cNPedido.Name).Value & "'?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)

            If resp = MsgBoxResult.Yes Then
                Dim nvecesAux As New dlgNumCopias
                nvecesAux.Owner = Me
                nvecesAux.ShowDialog()
                If nvecesAux.ok Then
                    ' The order is copied as many times as the copies dialog returned.
                    clsPedidoSalida.DuplicarPedido(Me.Tabla.SelectedRows(0).Cells(cNPedido.Name).Value, nvecesAux.copias)
                End If
                ' The grid is rebuilt after any Yes answer, including when the copies dialog was
                ' cancelled.
                GeneraTabla()

            End If
        End If
    End Sub

#End Region

End Class
