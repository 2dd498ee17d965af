''' <summary>
''' Lists incoming orders that are not archived and are still pending or partly served, optionally
''' narrowed by supplier name, and lets the user mark several of them before opening the next form
''' with their order numbers. A row's marked state is its back colour: clicks toggle it to
''' ActiveCaption, SelectionChanged undoes ordinary grid selection, and Continue reads the colours
''' back. Column Tags hold the data field names that header clicks combine into the sort string,
''' which GenerarTabla applies on every reload.
''' </summary>
Public Class frmSelecPedidosRecibidosTermAlm
    ''' <summary>
    ''' DataView sort expression built from column Tags; empty keeps the order the query returns.
    ''' </summary>
    Private OrdenDatos As String = ""
    ''' <summary>
    ''' True only while btnContinuar runs, so that SelectionChanged does not undo the rows it
    ''' selects.
    ''' </summary>
    Private PermitirSeleccion As Boolean = False

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub frmSelecPedidosRecibidosTermAlm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AsociarDatasetTabla()
        GenerarTabla()
    End Sub

    Private Sub AsociarDatasetTabla()
        ' These field names feed the sort expression, so each Tag must match a column of the
        ' loaded table.
        cNPedido.Tag = "NPedido"
        cNPedidoProveedor.Tag = "NPedidoProveedor"
        cEstado.Tag = "Estado"
        cFecha.Tag = "FechaPedido"
        cProveedor.Tag = "Proveedor"
        cColorFila.Tag = "ColorFila"
    End Sub

    Private Sub GenerarTabla()

        Dim Filtro As String = ""

        If ckProveedor.Checked Then
            ' Quotes are doubled to keep the name inside the SQL literal; the collation is case-
            ' and accent-insensitive, so "garcia" also matches "García".
            Filtro = " AND Proveedores.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(lbProveedor.Text, "'", "''") & "%'"
        Else
            Filtro = ""
        End If

        Dim TextoFiltroNoArchivado As String = " AND (PedidosEntrada.Archivado =0 OR PedidosEntrada.Archivado IS NULL) "

        'El pedido tiene que tener alguna linea sin servir
        Dim TextoCondEstado As String = " AND ISNULL(PedidosEntrada.Estado,'PENDIENTE') IN('PENDIENTE','SERVIDO PARC')"

        ' Each condition starts with AND, so they can be joined in any order.
        Dim Where As String = TextoFiltroNoArchivado & Filtro & TextoCondEstado

        Dim dtPedidos As DataTable = clsPedidoEntrada.CargarTablaPedidos(Where)

        '' Aplicamos el orden
        Dim DatosOrdenados As New DataView(dtPedidos, "", OrdenDatos, DataViewRowState.CurrentRows)

        '' Pasamos la tabla a la rejilla
        ModuloComun.ActualizarDatosTabla(DatosOrdenados.ToTable, dgPedidos, "ColorFila", 0, False, Nothing)

        ' After loading, every row's text colour is set to the standard control text colour.
        Dim Fila As New DataGridViewRow
        For Each Fila In dgPedidos.Rows
            Fila.DefaultCellStyle.ForeColor = Color.FromKnownColor(KnownColor.ControlText)
        Next
    End Sub

    Private Sub frmSelecPedidosRecibidosTermAlm_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ' Runs on every resize, so the control box stays hidden.
        Me.ControlBox = False
    End Sub

    Private Sub dgPedidos_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgPedidos.CellMouseClick
        If e.RowIndex < 0 Then Exit Sub

        ' The colour is the only record of marking, so it is compared by name.
        If dgPedidos.Rows(e.RowIndex).DefaultCellStyle.BackColor.Name = System.Drawing.SystemColors.ActiveCaption.Name Then
            ' Unmarking restores the colour from the row's ColorFila cell through ExtraeCampo,
            ' with the grid's back colour ARGB as the other argument.
            dgPedidos.Rows(e.RowIndex).DefaultCellStyle.BackColor = Drawing.Color.FromArgb(ExtraeCampo(dgPedidos.Rows(e.RowIndex).Cells(cColorFila.Name).Value, dgPedidos.BackColor.ToArgb, "dd/MM/yy"))
            dgPedidos.Rows(e.RowIndex).DefaultCellStyle.ForeColor = Me.ForeColor
        Else
            dgPedidos.Rows(e.RowIndex).DefaultCellStyle.BackColor = System.Drawing.SystemColors.ActiveCaption
            dgPedidos.Rows(e.RowIndex).DefaultCellStyle.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        End If
    End Sub

    Private Sub dgPedidos_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgPedidos.ColumnHeaderMouseClick
        ' Toggles direction: the first click on FechaPedido gives "FechaPedido, NPedido", the next
        ' gives "FechaPedido DESC , NPedido", and a third goes back to ascending. NPedido always
        ' breaks ties.
        If InStr(OrdenDatos, "DESC ") = 0 And OrdenDatos <> "" Then
            OrdenDatos = dgPedidos.Columns(e.ColumnIndex).Tag & " DESC , " & dgPedidos.Columns(cNPedido.Index).Tag
        Else
            OrdenDatos = dgPedidos.Columns(e.ColumnIndex).Tag & ", " & dgPedidos.Columns(cNPedido.Index).Tag
        End If

        GenerarTabla()
    End Sub

    Private Sub ckProveedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckProveedor.CheckedChanged
        If ckProveedor.Checked Then
            lbProveedor.Visible = True
        Else
            lbProveedor.Visible = False
        End If

        GenerarTabla()
    End Sub

    Private Sub lbProveedor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbProveedor.Click
        Dim dlg As New dlgBuscador

        dlg.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        dlg.ShowDialog()

        ' An empty code leaves the previous supplier filter in place.
        If dlg.Codigo <> "" Then
            lbProveedor.Text = dlg.Nombre
            GenerarTabla()
        End If
    End Sub

    Private Sub btnContinuar_Click(sender As Object, e As EventArgs) Handles btnContinuar.Click
        ' Must be set before rows are selected below.
        PermitirSeleccion = True
        Dim Fila As DataGridViewRow
        Dim dtPedidos As New dsAplicacion.PedidosDataTable

        For Each Fila In dgPedidos.Rows
            If Fila.DefaultCellStyle.BackColor.Name = System.Drawing.SystemColors.ActiveCaption.Name Then
                Fila.Selected = True
                ' Collects the order numbers of marked rows for the next form.
                dtPedidos.AddPedidosRow(Fila.Cells(cNPedido.Name).Value)
            End If
        Next


        ' Only rows marked in the loop are selected here, so zero means nothing was marked.
        If dgPedidos.SelectedRows.Count > 0 Then
            Dim frmIndicarArti As New frmIndicarArticulosRecibidosTermAlm
            frmIndicarArti.dtPedidos = dtPedidos
            Principal.AbrirForm(frmIndicarArti, frmIndicarArti.Text)
            Me.Close()
        Else
            MsgBox("Seleccione uno o mas pedidos para poder continuar", MsgBoxStyle.Information)
        End If
        PermitirSeleccion = False
    End Sub

    Private Sub dgPedidos_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgPedidos.CellContentClick

    End Sub

    Private Sub dgPedidos_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgPedidos.SelectionChanged
        If PermitirSeleccion Then
            Exit Sub
        End If
        ' Clears the selection as soon as it appears, so only colour marking counts.
        If dgPedidos.SelectedCells.Count > 0 Then
            dgPedidos.SelectedCells.Item(0).Selected = False
        End If
    End Sub

End Class
