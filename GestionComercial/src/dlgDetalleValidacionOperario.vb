' Loads one operator's name and their open production processes and tasks into a label and two
' grids when the dialog opens.
Imports System.Data
Public Class dlgDetalleValidacionOperario
    ''' <summary>
    ''' Caller must set this before showing the dialog; Load reads it.
    ''' </summary>
    Public NOperario As Integer

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub dlgDetalleValidacionOperario_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim tb As New DataTable
        'cargo el operario
        ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & NOperario & "'", tb, -1)
        ' If no operator matches, the label keeps its designer text.
        If tb.Rows.Count > 0 Then
            lbOperario.Text = ModuloComun.ExtraeCampo(tb.Rows(0).Item("Nombre"), "", "dd/MM/yy")
        End If

        'cargo el detalle de entradas del operario en los distintos procesos
        Me.dgProcesos.AutoGenerateColumns = False
        tb = clsOrdenProduccion.ObtenerProcesosAbiertos(NOperario, False, 0)
        Me.dgProcesos.DataSource = tb

        Me.dgTareas.AutoGenerateColumns = False
        tb = clsTareaProduccion.ObtenerTareasAbiertas(NOperario, False)
        Me.dgTareas.DataSource = tb

    End Sub
End Class
