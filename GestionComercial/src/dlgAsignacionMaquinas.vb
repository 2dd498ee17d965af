''' <summary>
''' Lets the user edit the machines assigned to one process of a production order line, identified
''' by NOrden, IDLinea and NProceso, which the caller must set before showing the dialog because
''' Load reads them. On load, the machine combo is filled and the grid is bound to the current
''' assignments. The add and remove buttons change only that bound table in memory. Aceptar writes
''' the table back through clsOrdenProduccion, while Cancelar closes without saving. Units per mold
''' are typed through a numeric dlgTeclado dialog.
''' </summary>
Public Class dlgAsignacionMaquinas
    Public NOrden As String
    Public IDLinea As Integer
    Public NProceso As Integer
    ''' <summary>
    ''' Set by the caller before showing the dialog; when False, the units-per-mold box, its grid
    ''' column and its label are hidden.
    ''' </summary>
    Public EspecificarUnidadesMolde As Boolean

    Public dtMaquinas As DataTable
    
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        'Establezco la asociacion de máquinas-proceso
        clsOrdenProduccion.EstablecerAsociacionMaquinasProceso(NOrden, IDLinea, NProceso, dgMaquinas.DataSource)

        Me.Close()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub dlgAsignacionMaquinas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If EspecificarUnidadesMolde Then
            txtUnidadesMolde.Visible = True
            cUnidadesMolde.Visible = True
            Label2.Visible = True
        Else
            txtUnidadesMolde.Visible = False
            cUnidadesMolde.Visible = False
            Label2.Visible = False
        End If

        cbMaquina.ValueMember = "Codigo"
        cbMaquina.DisplayMember = "Nombre"
        cbMaquina.DataSource = clsMaquina.ObtenerListado()

        dgMaquinas.AutoGenerateColumns = False
        ' AutoGenerateColumns is off, so only the designer's columns show the table's fields.
        dgMaquinas.DataSource = clsOrdenProduccion.ObtenerMaquinasAsignadasProceso(NOrden, IDLinea, NProceso)
        dgMaquinas.ClearSelection()
    End Sub

    Private Sub btnAsociarMaquina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAsociarMaquina.Click
        Dim row As DataGridViewRow
        Dim dt As DataTable
        Dim dr As DataRow

        ' A selected code of 0 counts as no machine chosen.
        If cbMaquina.SelectedValue = 0 Then
            MsgBox("Atención: Debe seleccionar una máquina", MsgBoxStyle.Information)
            Return
        End If
        If txtUnidadesMolde.Text = "" Then
            MsgBox("Atención: Debe seleccionar el número de unidades por molde", MsgBoxStyle.Information)
            Return
        End If

        'Compruebo que no he asociado este elemento a la misma máquina
        For Each row In dgMaquinas.Rows
            ' Compares each grid row's machine code with the combo's code, so the same machine
            ' cannot be added twice to the process.
            If row.Cells(cNMaquina.Name).Value = cbMaquina.SelectedValue Then
                MsgBox("Atención: Ya se ha asociado esta máquina al proceso", MsgBoxStyle.Information)
                Return
            End If
        Next

        dt = New DataTable
        dt = dgMaquinas.DataSource

        dr = dt.NewRow
        dr("Codigo") = cbMaquina.SelectedValue
        dr("Nombre") = cbMaquina.Text

        dr("PiezasMolde") = CInt(txtUnidadesMolde.Text)
        ' Adding to the grid's source table makes the row appear at once, and it is included in
        ' what Aceptar saves.
        dt.Rows.Add(dr)
    End Sub

    Private Sub btnEliminarMaquina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarMaquina.Click
        If dgMaquinas.SelectedRows.Count > 0 Then
            ' Only the first selected row is removed, and only from the bound data, so nothing is
            ' stored until Aceptar.
            dgMaquinas.Rows.Remove(dgMaquinas.SelectedRows.Item(0))
        End If
    End Sub

    Private Sub txtUnidadesMolde_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUnidadesMolde.Click
        Dim d As New dlgTeclado

        d.Owner = Me
        d.numerico = True
        d.btnPunto.Visible = False
        d.ShowDialog()
        ' An empty result leaves the current value unchanged.
        If d.Texto.Text <> "" Then
            txtUnidadesMolde.Text = d.Texto.Text
        End If
        d.Dispose()
    End Sub

    Private Sub txtUnidadesMolde_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUnidadesMolde.TextChanged
        FormatoTextBox(sender, 1)
    End Sub
End Class
