''' <summary>
''' Dialog that shows, for one production order line, how many units sit at each level, filtered by
''' up to three packaging selections. The caller sets the public fields before showing it. Load
''' binds the grid to the levels, then reveals and fills each enabled packaging combo and preselects
''' the value passed in. Any combo change recounts every grid row and refreshes the total.
''' </summary>
Public Class dlgDetalleEnvase
    ''' <summary>
    ''' Order number and line id identify the order line whose levels, packaging lists and unit
    ''' counts are queried.
    ''' </summary>
    Public NOrden As String
    Public IDLinea As Integer
    ''' <summary>
    ''' When flag N is set, group N is shown and EnvaseN joins the filter. NombreEnvaseN labels it,
    ''' and EnvaseN is the value preselected in the combo.
    ''' </summary>
    Public Envasado1 As Boolean
    Public Envasado2 As Boolean
    Public Envasado3 As Boolean
    Public NombreEnvase1 As String
    Public NombreEnvase2 As String
    Public NombreEnvase3 As String
    Public Envase1 As Integer
    Public Envase2 As Integer
    Public Envase3 As Integer
    Public OcultarNivelesSaldo As Boolean

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub dlgDetalleEnvase_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When set, only the list from ObtenerNivelOKDesechar is shown, not every balance level of
        ' the order line.
        If OcultarNivelesSaldo Then
            dgDetalleEnvase.DataSource = clsOrdenProduccion.ObtenerNivelOKDesechar(False)
        Else
            dgDetalleEnvase.DataSource = clsOrdenProduccion.ObtenerTodosNivelesSaldoLineaArticulo(NOrden, IDLinea, False)
        End If

        ' The first level row is coloured green and every later row orange.
        dgDetalleEnvase.Item(cNivel.Name, 0).Style.BackColor = Color.LightGreen
        For i As Integer = 1 To dgDetalleEnvase.Rows.Count - 1
            dgDetalleEnvase.Item(cNivel.Name, i).Style.BackColor = Color.Orange
        Next

        If Envasado1 Then
            gbEnvase1.Visible = True
            Label1.Text = NombreEnvase1 & ":"

            ' The grid is already bound here, so any SelectedIndexChanged raised while the combo
            ' is filled or preselected recounts rows that exist.
            CargarComboEnvase1()
            Me.cbEnvase1.SelectedValue = Envase1
        End If

        If Envasado2 Then
            gbEnvase2.Visible = True
            Label2.Text = NombreEnvase2 & ":"

            CargarComboEnvase2()
            Me.cbEnvase2.SelectedValue = Envase2
        End If

        If Envasado3 Then
            gbEnvase3.Visible = True
            Label3.Text = NombreEnvase3 & ":"

            CargarComboEnvase3()
            Me.cbEnvase3.SelectedValue = Envase3
        End If
    End Sub

    Private Sub CargarComboEnvase1()
        Me.cbEnvase1.DisplayMember = "NEnvase"
        Me.cbEnvase1.ValueMember = "NEnvase"
        Me.cbEnvase1.DataSource = clsOrdenProduccion.ObtenerListadoEnvases(NOrden, IDLinea, 1, False)
    End Sub

    Private Sub CargarComboEnvase2()
        Me.cbEnvase2.DisplayMember = "NEnvase"
        Me.cbEnvase2.ValueMember = "NEnvase"
        Me.cbEnvase2.DataSource = clsOrdenProduccion.ObtenerListadoEnvases(NOrden, IDLinea, 2, False)
    End Sub

    Private Sub CargarComboEnvase3()
        Me.cbEnvase3.DisplayMember = "NEnvase"
        Me.cbEnvase3.ValueMember = "NEnvase"
        Me.cbEnvase3.DataSource = clsOrdenProduccion.ObtenerListadoEnvases(NOrden, IDLinea, 3, False)
    End Sub

    Private Sub cbEnvase1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEnvase1.SelectedIndexChanged
        CargarTabla()
    End Sub

    Private Sub cbEnvase2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEnvase2.SelectedIndexChanged
        CargarTabla()
    End Sub

    Private Sub cbEnvase3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbEnvase3.SelectedIndexChanged
        CargarTabla()
    End Sub

    Private Sub CargarTabla()
        ' Where starts as Nothing, which VB concatenation treats as empty. For example, with only
        ' packaging 1 enabled and the value A'1 selected, it becomes " AND Envase1='A''1'".
        Dim Where As String
        If Envasado1 Then
            Where = " AND Envase1='" & Replace(Convert.ToString(cbEnvase1.SelectedValue), "'", "''") & "'"
        End If
        If Envasado2 Then
            Where = Where & " AND Envase2='" & Replace(Convert.ToString(cbEnvase2.SelectedValue), "'", "''") & "'"
        End If
        If Envasado3 Then
            Where = Where & " AND Envase3='" & Replace(Convert.ToString(cbEnvase3.SelectedValue), "'", "''") & "'"
        End If
        Dim Total As Integer
        For Each Fila As DataGridViewRow In dgDetalleEnvase.Rows
            ' Each row's quantity is the number of rows returned for that row's level code under
            ' the current filter.
            Fila.Cells(cCantidad.Name).Value = clsOrdenProduccion.ObtenerUnidadesEnvaseEstado(NOrden, IDLinea, Where, Fila.Cells(cNNivel.Name).Value).Rows.Count
            Total += Fila.Cells(cCantidad.Name).Value
        Next
        ' The total is the sum of the per-level counts shown in the grid.
        lbUnidades.Text = Total
    End Sub
End Class
