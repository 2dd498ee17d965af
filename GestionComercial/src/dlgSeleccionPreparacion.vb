''' <summary>
''' Lets the user either start a new preparation or pick an existing one from a grid. The result is
''' left in the public fields OK, NuevaPreparacion and NPreparacion for the caller to read after the
''' form closes. The grid is filled only when the existing-preparation option is checked. On load,
''' each column gets a Tag before any data is bound.
''' </summary>
Public Class dlgSeleccionPreparacion

  Public NuevaPreparacion As Boolean
  Public NPreparacion As String
  Public OK As Boolean
  Private OrdenDatos As String = ""

  Private Sub rbPreparacionExistente_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPreparacionExistente.CheckedChanged
    If rbPreparacionExistente.Checked Then
      dgPreparaciones.Visible = True
      CargarPreparaciones()
    Else
      dgPreparaciones.Visible = False
    End If
  End Sub

  Private Sub CargarPreparaciones()
    Dim sql As String
    Dim SqlSeries As String
    Dim t As New DataTable
    Dim dv As DataView
    Dim dw As DataTable
    Dim row As DataGridViewRow

    ' Excludes preparations whose Estado is 3; hidden series are also dropped unless
    ' MostrarSeriesOcultas is set.
    SqlSeries = " AND PreparacionesPedidos.Estado<>'" & 3 & "' "

    If Not Aplicacion.MostrarSeriesOcultas Then
      SqlSeries += " AND isnull(SeriesPreparacionesPedidos.OcultarSerie,0)=0"
    End If

    sql = SqlSeries

    t = clsPreparacionPedidos.CargarTablaPreparacionesPedidos(sql)
    ' OrdenDatos stays empty within this class, so the view applies no sort and keeps the table's
    ' row order.
    dv = New DataView(t, "", OrdenDatos, DataViewRowState.CurrentRows)
    dw = dv.ToTable()
    ActualizarDatosTabla(dw, dgPreparaciones, "ColorFila")

    ' After binding, each numeric Estado cell is replaced by its display name from NombreEstado.
    For Each row In dgPreparaciones.Rows
      row.Cells(cEstado.Name).Value = clsPreparacionPedidos.NombreEstado(CInt(TextoNumerico(row.Cells(cEstado.Name).Value)))
    Next

  End Sub

  Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
    OK = False
    Me.Close()
  End Sub

  Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

    If rbPreparacionExistente.Checked Then
      If dgPreparaciones.SelectedRows.Count = 0 Then
        MsgBox("Atención: Debe seleccionar una preparación", MsgBoxStyle.Information + MsgBoxStyle.OkOnly)
        Exit Sub
      End If
      ' Only the first selected row is used.
      NPreparacion = dgPreparaciones.SelectedRows(0).Cells(cNPreparacion.Name).Value
      NuevaPreparacion = False
      OK = True
      Me.Close()
    Else
      ' NPreparacion is left unchanged here, so callers should check NuevaPreparacion first.
      NuevaPreparacion = True
      OK = True
      Me.Close()
    End If

  End Sub

  Private Sub dlgSeleccionPreparacion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
    If e.KeyCode = Keys.Enter Then
      SendEnter(Me)
    ElseIf e.KeyCode = Keys.Escape Then
      ' Escape goes through the cancel button, so OK ends up False.
      btnCancelar.PerformClick()
    End If
  End Sub

  Private Sub dlgSeleccionPreparacion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    dgPreparaciones.AutoGenerateColumns = False
    AsociarDatasetTabla()
  End Sub

  Private Sub AsociarDatasetTabla()
    ' This runs on Load, so the tags are set before the grid is first filled.
    cNPreparacion.Tag = "NPreparacion"
    cFecha.Tag = "Fecha"
    cDescripcion.Tag = "Descripcion"
    cEstado.Tag = "Estado"
  End Sub

End Class
