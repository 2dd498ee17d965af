' Event handlers for a form that prepares composite articles for a warehouse exit. The form works
' with two grids: dgConceptos holds the composite articles, and dgArticulosBase holds their base
' articles by location. The handlers print the preparation, mark every row as prepared, and add a
' location to a selected row. After grid values change, ActualizarDatosClase is called, and when
' the grids are bulk-edited, ActualizarDatosControles follows it.
Option Explicit On 

Partial Public Class frmIndicarArticulosPreparacionArticulosCompuestosSalidaTermAlm
    Inherits System.Windows.Forms.Form

#Region "Evento imprimir"
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        ' This runs before printing, so the print uses the preparation number and data as last
        ' synchronised from the grids.
        ActualizarDatosClase()
        clsPreparacionArticulosCompuestos.Imprimir(PreparacionArticulosCompuestos.NPreparacion, clsPreparacionArticulosCompuestos.OrigenesImpresion.Almacen, clsPreparacionArticulosCompuestos.TiposImpresion.CantidadPrepararPorUbicaciones, False, False)
    End Sub

#End Region

#Region "Evento marcar todo Preparado"
    Private Sub btnTodoPreparado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTodoPreparado.Click
        Dim MarcoPreparado As Boolean
        Dim Continuar As Boolean
        Dim fila As DataGridViewRow
        'Se pide confirmacion
        MarcoPreparado = (MsgBox("¿Está seguro de marcar toda la preparación como preparada?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes)
        If MarcoPreparado Then
            'Se comprueba que no haya ubicaciones bloqueadas
            Continuar = True
            ' The loop stops at the first blocked base row, so the warning appears at most once,
            ' however many rows are blocked.
            For Each fila In dgArticulosBase.Rows
                If fila.Cells(cBloqueoAB.Name).Value = True Then
                    ' Answering No leaves Continuar False, so no cell is changed. Answering Yes
                    ' only exits the check.
                    If MsgBox("Precaución: Hay ubicaciones bloqueadas en la preparación actual (marcadas en rojo intenso). ¿Está seguro de marcar todas las cantidades como preparadas?", MsgBoxStyle.Critical Or MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No Then Continuar = False
                    Exit For
                End If
            Next
            If Continuar Then
                For Each fila In dgConceptos.Rows
                    ' Each composite row's prepared quantity is set to its to-prepare quantity.
                    ' For example, 5 to prepare becomes 5 prepared.
                    fila.Cells(cCantidadPreparada.Name).Value = fila.Cells(cCantidadPreparar.Name).Value
                    fila.DefaultCellStyle.BackColor = Color.LightGreen
                Next
                For Each fila In dgArticulosBase.Rows
                    fila.Cells(cPreparadoAB.Name).Value = fila.Cells(cPrepararAB.Name).Value
                    fila.DefaultCellStyle.BackColor = Color.LightGreen
                    ' Base rows get both the prepared and the confirmed values from the to-prepare
                    ' value, so the two columns match afterwards.
                    fila.Cells(cCantidadConfirmadaAB.Name).Value = fila.Cells(cPrepararAB.Name).Value
                    fila.DefaultCellStyle.BackColor = Color.LightGreen
                Next
                ' The class is updated first and the controls are refreshed from it second, so the
                ' display reflects the bulk change.
                ActualizarDatosClase()
                ActualizarDatosControles()
            End If
        End If
    End Sub

#End Region

#Region "Eventos poducidos al leer una ubicación"

    Private Sub TimerLectorPuertoSerie_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerLectorPuertoSerie.Tick

    End Sub
#End Region

#Region "añadir nueva ubicación"

    Private Sub btnAñadirUbicacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirUbicacion.Click
        ' Exactly one base row must be selected, because its index identifies the row to modify.
        If dgArticulosBase.SelectedRows.Count = 1 Then
            For Each fila As DataGridViewRow In dgConceptos.Rows
                ' A single composite row with a non-zero prepared quantity blocks adding base
                ' locations.
                If fila.Cells(cCantidadPreparada.Name).Value <> 0 Then
                    MsgBox("No puede añadir filas en articulos base si ya existe algun articulo compuesto preparado")
                    Exit Sub
                End If
            Next
            ModificarCantidadUbicacionFila(dgArticulosBase.SelectedRows(0).Index, True, True)
        Else
            MsgBox("Seleccione la fila del artículo del que se va a añadir una ubicación", MsgBoxStyle.Information)
        End If
    End Sub

#End Region

#Region "añadir nueva ubicacion en el articulo compuesto"
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If dgConceptos.SelectedRows.Count = 1 Then
            ' DevolverArticulosBase runs before the location change on the selected composite row,
            ' and ConfirmarArticulosBase runs after it. The second argument is False here, whereas
            ' the base-article handler passes True.
            DevolverArticulosBase(dgConceptos.SelectedRows(0))
            ModificarCantidadUbicacionFila(dgConceptos.SelectedRows(0).Index, False, True)
            ConfirmarArticulosBase(dgConceptos.SelectedRows(0))
        Else
            MsgBox("Seleccione la fila del artículo del que se va a añadir una ubicación", MsgBoxStyle.Information)
        End If
    End Sub
#End Region


    Private Sub dgConceptos_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellContentClick

    End Sub

    Private Sub dgConceptos_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellValueChanged

    End Sub

    Private Sub dgArticulosBase_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticulosBase.CellContentClick

    End Sub
End Class
