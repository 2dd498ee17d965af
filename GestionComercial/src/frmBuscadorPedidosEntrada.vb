''' <summary>
''' Lists incoming orders from the database that are still pending or partially served, filtered by
''' a supplier-name prefix, a fragment of the order number and an optional single day. The user
''' ticks one or more orders and accepts. Aceptar then gathers the ticked order numbers into a
''' PedidosDataTable, opens frmIndicarArticulosRecibidos modally with it, and closes this form when
''' that dialog returns. Keyboard handling has two layouts chosen by ModoPda2: function keys F21/F22
''' in one, Escape/Enter in the other.
''' </summary>
Public Class frmBuscadorPedidosEntrada
    Public NPedido As String
    Public preparacion As Boolean
    Public OK As Boolean

    Private Sub frmBuscadorPedidosEntrada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Cancel is F21 in the normal layout and Escape when ModoPda2 is set; any other key falls
        ' through to the accept check.
        If (Not ModoPda2 And e.KeyCode = Keys.F21) Or (ModoPda2 And e.KeyCode = Keys.Escape) Then
            Cancelar()
        ElseIf (Not ModoPda2 And e.KeyCode = Keys.F22) Or (ModoPda2 And e.KeyCode = Keys.Enter) Then
            ' Accept only when the list has focus, so Enter in the filter fields does not
            ' continue. In the second terminal mode Enter on the list ticks orders instead,
            ' and the accept button continues.
            If Tabla.Focused = True And Not (ModoPda2 And e.KeyCode = Keys.Enter) Then
                Aceptar()
            End If
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Aceptar()
    End Sub

    Private Sub Cancelar()
        OK = False
        Me.Close()
    End Sub

    Private Sub Aceptar()
        ' Each ticked item's Text is its order number, so the table ends up with one row per
        ' ticked order. With nothing ticked the user gets a message and the form stays open.
        Dim t As New dsAplicacion.PedidosDataTable
        For Each i As ListViewItem In Tabla.Items
            If i.Checked Then
                t.AddPedidosRow(i.Text)
            End If
        Next
        If t.Rows.Count > 0 Then
            Dim fr As New frmIndicarArticulosRecibidos
            fr.dtPedidos = t
            ' The form closes after the dialog returns, whatever the user did there.
            fr.ShowDialog()
            Me.Close()
        Else
            MsgBox("Seleccione uno o mas pedidos para poder continuar", MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        CargarAlbaranes()
    End Sub

    Private Sub CargarAlbaranes()
        Dim ct As String
        If chFecha.Checked Then
            ' The filter spans the whole chosen day, from midnight to 23:59:59, built from the
            ' short date text.
            ct = " and PedidosEntrada.FechaPedido between '" & dtFecha.Value.ToShortDateString & " 00:00:00' and '" & dtFecha.Value.ToShortDateString & " 23:59:59'"
        Else
            ct = ""
        End If

        ' A null Archivado counts as not archived, and a null Estado counts as PENDIENTE. Only
        ' those two states pass the filter.
        Dim archivado As String = " AND (PedidosEntrada.Archivado =0 OR PedidosEntrada.Archivado IS NULL) "
        Dim cestado As String = " AND ISNULL(PedidosEntrada.Estado,'PENDIENTE') IN('PENDIENTE','SERVIDO PARC')"

        Dim ds As DataSet = Nothing
        ' The supplier name must start with the typed text, compared ignoring case and accents
        ' under that collation. The order number only has to contain the typed code. Single quotes
        ' are doubled before they go into the SQL, and results come back in order-number order.
        ConsultaSQL("SELECT PedidosEntrada.NPedido, PedidosEntrada.FechaPedido, PedidosEntrada.Estado, Proveedores.Nombre as Proveedor FROM PedidosEntrada INNER JOIN Proveedores ON PedidosEntrada.NProveedor=Proveedores.NProveedor WHERE isNull(PedidosEntrada.Archivado,'False')='False' " & ct & cestado & archivado & " AND Proveedores.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '" & Replace(Trim(txtNombre.Text), "'", "''") & "%' AND NPedido LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & "%' ORDER BY NPedido", ds)
        ' Clearing the list drops any earlier ticks, so a new search starts with no order
        ' selected. BeginUpdate/EndUpdate hold off repainting while the rows are rebuilt.
        Tabla.BeginUpdate()
        Tabla.Items.Clear()
        For Each r As DataRow In ds.Tables(0).Rows
            Dim lv As New ListViewItem
            lv.Text = ExtraeCampo(r("NPedido"), "", "dd/MM/yy")
            Dim ft As String = ExtraeCampo(r("FechaPedido"), "", "dd/MM/yy")
            Dim ph As String = ExtraeCampo(r("Proveedor"), "", "dd/MM/yy")
            lv.SubItems.Add(ft)
            lv.SubItems.Add(ph)
            ' The row colour reflects its state: one colour for PENDIENTE (including a null
            ' state), another for SERVIDO PARC, and a third for anything else.
            If ExtraeCampo(r("Estado"), "PENDIENTE", "dd/MM/yy") = "PENDIENTE" Then
                lv.BackColor = Color.FromArgb(247, 137, 134)
            ElseIf ExtraeCampo(r("Estado"), "PENDIENTE", "dd/MM/yy") = "SERVIDO PARC" Then
                lv.BackColor = Color.FromArgb(252, 250, 148)
            Else
                lv.BackColor = Color.FromArgb(176, 255, 184)
            End If
            Tabla.Items.Add(lv)
        Next
        Tabla.EndUpdate()
        ' The list takes focus with its first row selected, so Enter toggles that row at once and
        ' the accept key works without a click.
        Tabla.Focus()
        If Tabla.Items.Count > 0 Then
            Tabla.Items(0).Selected = True
        End If
    End Sub

    Private Sub btnMas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMas.Click
        ' The trip through the short date string drops the time. For example, 10:30 on one day
        ' becomes midnight of the next day.
        dtFecha.Value = CDate(dtFecha.Value.AddDays(1).ToShortDateString)
        PasaFoco(txtNombre)
    End Sub

    Private Sub btnMenos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenos.Click
        dtFecha.Value = CDate(dtFecha.Value.AddDays(-1).ToShortDateString)
        PasaFoco(txtNombre)
    End Sub

    Private Sub frmBuscadorPedidosEntrada_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Starts on today's date at midnight, the same time-free form the arrow buttons keep.
        dtFecha.Value = CDate(Now.ToShortDateString)
        PasaFoco(txtNombre)
    End Sub

    Private Sub txtNombre_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNombre.KeyDown
        ' F22 searches when a name has been typed; with the field empty it moves on to the code
        ' field.
        If txtNombre.Text <> "" And e.KeyCode = Keys.F22 Then
            CargarAlbaranes()
        ElseIf txtNombre.Text = "" And e.KeyCode = Keys.F22 Then
            PasaFoco(txtCodigo)
        End If
    End Sub

    Private Sub txtCodigo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If (Not ModoPda2 And e.KeyCode = Keys.F22) Or (ModoPda2 And e.KeyCode = Keys.Enter) Then
            CargarAlbaranes()
        End If
        ' In the normal layout Enter in the code field only moves to the date picker; F22 runs the
        ' search.
        If (Not ModoPda2 And e.KeyCode = Keys.Enter) Then
            dtFecha.Focus()
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged

    End Sub

    Private Sub dtFecha_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtFecha.KeyDown
        If e.KeyCode = Keys.Enter Then
            PasaFoco(txtNombre)
        End If
    End Sub

    Private Sub dtFecha_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtFecha.ValueChanged

    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged

    End Sub

    Private Sub Tabla_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles Tabla.ItemCheck

    End Sub

    Private Sub Tabla_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Tabla.KeyDown
        ' Enter flips the tick of the first selected row. This is how orders get ticked from the
        ' keyboard, and why in the ModoPda2 layout Enter on the list does not accept.
        If e.KeyCode = Keys.Enter Then
            If Tabla.SelectedIndices.Count > 0 Then
                If Tabla.Items(Tabla.SelectedIndices.Item(0)).Checked Then
                    Tabla.Items(Tabla.SelectedIndices.Item(0)).Checked = False
                Else
                    Tabla.Items(Tabla.SelectedIndices.Item(0)).Checked = True
                End If
            End If
        End If
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Moves the focus to the control and selects its text.
    ''' </summary>
    Private Sub PasaFoco(ByVal Control As Control)
        SetFocus2(Control)
    End Sub
End Class
