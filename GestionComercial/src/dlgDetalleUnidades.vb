''' <summary>
''' Shows the units generated for one production order, line and process in a grid, colouring each
''' unit's status cell. The caller must set the public fields before the form loads, because Load
''' and every refresh read them. Load tags each column with the field name used to sort, then fills
''' the grid. Clicking a header rebuilds the shared sort string OrdenUnidades and refills the grid
''' through the same routine.
''' </summary>
Public Class dlgDetalleUnidades
    Public NOrden As String
    Public IDLinea As Integer
    Public NProceso As Integer
    ''' <summary>
    ''' Used as flags: any nonzero value shows that packaging column.
    ''' </summary>
    Public Envasado1, Envasado2, Envasado3 As Integer
    Public NombreEnvase1, NombreEnvase2, NombreEnvase3 As String
    Public Finalizacion As Boolean

    Private OrdenUnidades As String

    Private Sub dlgDetalleUnidades_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
    Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

    Private Sub dlgDetalleUnidades_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.dgUnidades.AutoGenerateColumns = False
        ' These tags become the terms of the DataView sort expression, so they must match the
        ' field names in the table.
        Me.cIDUnidad.Tag = "ID" : Me.cEstado.Tag = "Est"
        Me.cFechaInicio.Tag = "FechaInicio" : Me.cFechaValidacion.Tag = "FechaV"
        Me.cEnvase1Unidades.Tag = "Env1" : Me.cEnvase2Unidades.Tag = "Env2"
        Me.cEnvase3Unidades.Tag = "Env3"
        Me.cOperarioValidacionUnidad.Tag = "Operario"
        Me.cUbicacion.Tag = "Ubicacion"

        MostrarUnidadesGeneradas()
    End Sub

    Private Sub MostrarUnidadesGeneradas()
        Dim Tabla As DataTable = clsOrdenProduccion.ObtenerUnidades(Me.NOrden, Me.IDLinea, Me.NProceso)
        ' OrdenUnidades starts empty, so the first load keeps the table's own row order.
        Dim TUnidades As New DataView(Tabla, "", Me.OrdenUnidades, DataViewRowState.CurrentRows)

        If Me.Envasado1 Then
            Me.cEnvase1Unidades.Visible = True
            Me.cEnvase1Unidades.HeaderText = Me.NombreEnvase1
        End If
        If Me.Envasado2 Then
            Me.cEnvase2Unidades.Visible = True
            Me.cEnvase2Unidades.HeaderText = Me.NombreEnvase2
        End If
        If Me.Envasado3 Then
            Me.cEnvase3Unidades.Visible = True
            Me.cEnvase3Unidades.HeaderText = Me.NombreEnvase3
        End If

        ' Columns are only ever made visible here, never hidden again, so a later refresh keeps
        ' them shown.
        If Me.Finalizacion Then
            Me.cUbicacion.Visible = True
        End If

        ModuloComun.ActualizarDatosTabla(TUnidades.ToTable, Me.dgUnidades)

        ' Cambiar el color de la línea
        For Each Linea As DataGridViewRow In Me.dgUnidades.Rows
            ' Any status other than the three named ones gets orange.
            Select Case Linea.Cells(Me.cEstado.Name).Value
                Case "OK"
                    Linea.Cells(Me.cEstado.Name).Style.BackColor = Color.LightGreen
                Case "DESECHAR"
                    Linea.Cells(Me.cEstado.Name).Style.BackColor = Color.Salmon
                Case "PENDIENTE"
                    Linea.Cells(Me.cEstado.Name).Style.BackColor = Color.LightYellow
                Case Else
                    Linea.Cells(Me.cEstado.Name).Style.BackColor = Color.Orange
            End Select
        Next
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub dgUnidades_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgUnidades.ColumnHeaderMouseClick
        ' The direction alternates on each click, whichever column is clicked. For example,
        ' clicking the status column gives "Est, ID", then "Est DESC , ID", then "Est, ID" again.
        ' The ID column is always the tie-breaker.
        If InStr(Me.OrdenUnidades, "DESC ") = 0 And Me.OrdenUnidades <> "" Then
            Me.OrdenUnidades = Me.dgUnidades.Columns(e.ColumnIndex).Tag & " DESC , " & _
                Me.dgUnidades.Columns(Me.cIDUnidad.Name).Tag
        Else
            Me.OrdenUnidades = Me.dgUnidades.Columns(e.ColumnIndex).Tag & ", " & _
                Me.dgUnidades.Columns(Me.cIDUnidad.Name).Tag
        End If

        MostrarUnidadesGeneradas()
    End Sub
End Class
