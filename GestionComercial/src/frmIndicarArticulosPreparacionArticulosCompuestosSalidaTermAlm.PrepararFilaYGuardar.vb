' Runs a terminal screen that loads an existing composite-item preparation and shows its location
' lines in two grids, one for composite concepts and one for base items. Rows are marked as
' prepared through cell clicks, and the changes are then saved. All methods share one
' PreparacionArticulosCompuestos object, which is built from NPreparacion on load. In the concepts
' grid, every quantity change is wrapped between a DevolverArticulosBase call and a
' ConfirmarArticulosBase call. Guardar writes the grid rows back into that object, refuses to save
' while any base row's prepared and confirmed quantities differ, then saves, may advance the
' state, and closes.
Partial Public Class frmIndicarArticulosPreparacionArticulosCompuestosSalidaTermAlm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Answering No keeps the form open with its edits; answering Yes closes it without calling
    ''' Guardar.
    ''' </summary>
    Private Sub btnCerrar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        'SI  yo  cierro el formulario y se guarda la preparacion,  esta  puede aparecer como sin leer en el  programa principal.
        If MsgBox("¿Está seguro de cancelar y no guardar los cambios realizados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Size and colour columns are hidden before the grids are filled, so they never show in that
    ''' mode.
    ''' </summary>
    Private Sub frmIndicarArticulosPreparacionArticulosCompuestosSalidaTermAlm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If moduloSinTallaColor Then
            Me.cTalla.Visible = False
            Me.cColor.Visible = False
        End If
        CargarPreparacionPedidos()
    End Sub

    ''' <summary>
    ''' The preparation counts as found only when the reloaded NPreparacion equals
    ''' NPreparacionModificando. If it is not found, the user is warned and the form closes without
    ''' starting the reader timer.
    ''' </summary>
    Private Sub CargarPreparacionPedidos()
        PreparacionArticulosCompuestos = New clsPreparacionArticulosCompuestos(NPreparacion)
        If PreparacionArticulosCompuestos.NPreparacion = PreparacionArticulosCompuestos.NPreparacionModificando Then
            ActualizarDatosControles()
            ' The serial reader timer starts only after both grids hold their rows.
            Me.TimerLectorPuertoSerie.Enabled = True
            Me.TimerLectorPuertoSerie.Start()
        Else
            MsgBox("NO EXISTE LA PREPARACIÓN DE PEDIDOS ESPECIFICADA.", MsgBoxStyle.Exclamation)

            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds both grids from the object's two view tables and colours each row; clearing first
    ''' keeps a reload from duplicating rows.
    ''' </summary>
    Private Sub ActualizarDatosControles()
        'Visualiza   un pedido

        lbFecha.Text = PreparacionArticulosCompuestos.Fecha.ToString("dd/MM/yyyy")
        lbNPreparación.Text = PreparacionArticulosCompuestos.NPreparacion
        lbDescripcion.Text = PreparacionArticulosCompuestos.Descripcion

        Dim Indice As Integer

        dgConceptos.Rows.Clear()
        dgArticulosBase.Rows.Clear()

        Dim ColorCantidadConfirmada As System.Drawing.Color = System.Drawing.Color.LightCoral
        Dim CFondoLinea As System.Drawing.Color = System.Drawing.Color.LightCoral

        For Each Fila As dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicRow In PreparacionArticulosCompuestos.dtVistaDetallePreparacionUbicacionesArticulosBase

            ' Rows whose NArticulo is zero or negative are grey, whatever their quantities.
            If Fila.NArticulo > 0 Then
                If Fila.Bloqueo Then
                    CFondoLinea = Color.Red
                ElseIf (Fila.CantidadPrepararUbicacion <= Fila.CantidadPreparadaUbicacion And Fila.CantidadPrepararUbicacion >= 0) Or (Fila.CantidadPrepararUbicacion >= Fila.CantidadPreparadaUbicacion And Fila.CantidadPrepararUbicacion < 0) Then
                    CFondoLinea = Color.LightGreen
                ElseIf Fila.CantidadPreparada = 0 Then
                    CFondoLinea = Color.LightSalmon
                Else
                    CFondoLinea = Color.FromArgb(252, 250, 148)
                End If
            Else
                CFondoLinea = Color.Gainsboro
            End If

            ' The confirmed cell uses the same scheme between prepared and confirmed. Prepared 4
            ' with confirmed 6 gives green, prepared 7 with confirmed 6 gives yellow, prepared 2
            ' with confirmed 0 gives salmon, and 0 with 0 gives green.
            If (Fila.CantidadPreparadaUbicacion <= Fila.CantidadConfirmadaUbicacion And Fila.CantidadPreparadaUbicacion >= 0) Or (Fila.CantidadPreparadaUbicacion >= Fila.CantidadConfirmadaUbicacion And Fila.CantidadPreparadaUbicacion < 0) Then
                ColorCantidadConfirmada = Color.LightGreen
            ElseIf Fila.CantidadConfirmadaUbicacion = 0 Then
                ColorCantidadConfirmada = Color.LightSalmon
            Else
                ColorCantidadConfirmada = Color.FromArgb(252, 250, 148)
            End If

            ' The row is added empty first so that its index can be used to fill it and set its
            ' colours; True selects the base-item column layout.
            Indice = dgArticulosBase.Rows.Add
            AsignarDatosFilaTabla(Fila, dgArticulosBase.Rows(Indice), True)

            dgArticulosBase.Rows(Indice).DefaultCellStyle.BackColor = CFondoLinea
            dgArticulosBase.Rows(Indice).Cells(cCantidadConfirmadaAB.Name).Style.BackColor = ColorCantidadConfirmada
        Next

        ' The concepts grid applies the same colour rules, and both colours are set again for each
        ' row, so nothing carries over from the previous row.
        For Each Fila As dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicRow In PreparacionArticulosCompuestos.dtVistaDetallePreparacionUbicaciones

            If Fila.NArticulo > 0 Then
                If Fila.Bloqueo Then
                    CFondoLinea = Color.Red
                ElseIf (Fila.CantidadPrepararUbicacion <= Fila.CantidadPreparadaUbicacion And Fila.CantidadPrepararUbicacion >= 0) Or (Fila.CantidadPrepararUbicacion >= Fila.CantidadPreparadaUbicacion And Fila.CantidadPrepararUbicacion < 0) Then
                    CFondoLinea = Color.LightGreen
                ElseIf Fila.CantidadPreparada = 0 Then
                    CFondoLinea = Color.LightSalmon
                Else
                    CFondoLinea = Color.FromArgb(252, 250, 148)
                End If
            Else
                CFondoLinea = Color.Gainsboro
            End If

            If (Fila.CantidadPreparadaUbicacion <= Fila.CantidadConfirmadaUbicacion And Fila.CantidadPreparadaUbicacion >= 0) Or (Fila.CantidadPreparadaUbicacion >= Fila.CantidadConfirmadaUbicacion And Fila.CantidadPreparadaUbicacion < 0) Then
                ColorCantidadConfirmada = Color.LightGreen
            ElseIf Fila.CantidadConfirmadaUbicacion = 0 Then
                ColorCantidadConfirmada = Color.LightSalmon
            Else
                ColorCantidadConfirmada = Color.FromArgb(252, 250, 148)
            End If

            Indice = dgConceptos.Rows.Add
            AsignarDatosFilaTabla(Fila, dgConceptos.Rows(Indice), False)

            dgConceptos.Rows(Indice).DefaultCellStyle.BackColor = CFondoLinea
            dgConceptos.Rows(Indice).Cells(cCantidadConfirmada.Name).Style.BackColor = ColorCantidadConfirmada
        Next
    End Sub

    ''' <summary>
    ''' The control box is hidden on every resize, so the window can be left only through btnCerrar
    ''' or a save.
    ''' </summary>
    Private Sub frmIndicarArticulosPreparacionArticulosCompuestosSalidaTermAlm_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    ''' <summary>
    ''' The dialog opens with the current observations, and only OK writes the text back to the
    ''' object; nothing reaches storage until Guardar.
    ''' </summary>
    Private Sub btnObservaciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnObservaciones.Click
        Dim dlg As New dlgObservacionesTermAlm
        dlg.Owner = Me
        dlg.txtObservaciones.Text = PreparacionArticulosCompuestos.Observaciones
        If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
            PreparacionArticulosCompuestos.Observaciones = dlg.txtObservaciones.Text
        End If
    End Sub

    Private Sub btnContinuar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContinuar.Click
        Guardar()
    End Sub

    ''' <summary>
    ''' Order matters here: pending edits are committed, the grids are copied into the object, base
    ''' items are checked, then the object is saved and the state is updated.
    ''' </summary>
    Private Sub Guardar()
        ' EndEdit commits a cell still being edited, and ValidateChildren runs validation, so the
        ' values read below are the ones on screen.
        dgConceptos.EndEdit()
        Me.ValidateChildren()
        ' The object is updated from the grids before the base-item check, so a failed check
        ' leaves the object holding the grid values, though they are not yet saved.
        ActualizarDatosClase()
        Dim Cantidad1, Cantidad2 As Decimal

        ' Base items must have prepared equal to confirmed, for example 5 and 5. Any mismatch
        ' shows a message and leaves the form open before anything is saved.
        For Each filaArticulosBase As DataGridViewRow In dgArticulosBase.Rows 'Comprobar que los conceptos tienen exactamente la cantidad descrita, si se comprueba en el objeto, cuando da a guardar en el controlador, se tendria que comprobar despues cuando da a actualizar en la tabla.
            ' Both cells go through TextoNumerico with identical arguments, so prepared and
            ' confirmed are compared in the same form.
            Cantidad1 = TextoNumerico(CStr(filaArticulosBase.Cells(Me.cPreparadoAB.Name).Value), "0", -1, False)
            Cantidad2 = TextoNumerico(CStr(filaArticulosBase.Cells(Me.cCantidadConfirmadaAB.Name).Value), "0", -1, False)
            If Cantidad1 <> Cantidad2 Then
                MsgBox("Las cantidades confirmadas y preparadas deben coincidir para poder guardar la preparación" & vbNewLine & "Revise los articulos base preparados")
                Exit Sub
            End If
        Next

        Dim Mensaje As String = ""
        ' If saving fails, the message that Guardar filled in is shown and the form stays open for
        ' correction.
        If Not PreparacionArticulosCompuestos.Guardar(Mensaje) Then
            MsgBox(Mensaje, MsgBoxStyle.Information)
        Else
            ' The preparation is complete only when every concept row has prepared equal to to
            ' prepare; rows of 3/3 and 2/4 make it incomplete.
            Dim PreparacionCompleta As Boolean
            PreparacionCompleta = True

            For Each fila As DataGridViewRow In dgConceptos.Rows
                Cantidad1 = TextoNumerico(CStr(fila.Cells(Me.cCantidadPreparada.Name).Value), "0", -1, False)
                Cantidad2 = TextoNumerico(CStr(fila.Cells(Me.cCantidadPreparar.Name).Value), "0", -1, False)
                If Cantidad1 <> Cantidad2 Then
                    PreparacionCompleta = False
                End If
            Next

            ' The state changes only for a complete preparation not already Finalizado. It first
            ' becomes Preparado, then optionally Finalizado, and the number is taken from the
            ' label.
            If Me.PreparacionArticulosCompuestos.Estado <> clsPreparacionArticulosCompuestos.EstadosPreparacion.Finalizado And PreparacionCompleta Then 'Miro si la preparacion se ha marcado ya como finalizada.
                clsPreparacionArticulosCompuestos.CambiarEstadoPreparacion(Me.lbNPreparación.Text, clsPreparacionArticulosCompuestos.EstadosPreparacion.Preparado)
                If MsgBox("Desea marcar la preparacion como finalizada?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    clsPreparacionArticulosCompuestos.CambiarEstadoPreparacion(Me.lbNPreparación.Text, clsPreparacionArticulosCompuestos.EstadosPreparacion.Finalizado)
                End If
            End If
            ' The form closes after any successful save, complete or not.
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Clone copies only the schema, so each view table is rebuilt purely from the grid rows.
    ''' Concepts are handled first, then base items, and ActualizarTablasDetalleDesdeTablaVista runs
    ''' only after both views have been replaced.
    ''' </summary>
    Private Sub ActualizarDatosClase()
        Dim dtDetallePreparacion As dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicDataTable = PreparacionArticulosCompuestos.dtVistaDetallePreparacionUbicaciones.Clone

        For Each fila As DataGridViewRow In dgConceptos.Rows
            dtDetallePreparacion.Rows.Add(AsignarDatosTablaFila(fila, False).ItemArray)
        Next

        PreparacionArticulosCompuestos.OrdenarVistaDetallePreparacionArticulosCompuestos(dtDetallePreparacion)

        ' The same variable is reused with the base-item schema; the concepts table has already
        ' been handed to the object.
        dtDetallePreparacion = PreparacionArticulosCompuestos.dtVistaDetallePreparacionUbicacionesArticulosBase.Clone

        For Each fila As DataGridViewRow In dgArticulosBase.Rows
            dtDetallePreparacion.Rows.Add(AsignarDatosTablaFila(fila, True).ItemArray)
        Next

        PreparacionArticulosCompuestos.OrdenarVistaDetallePreparacionArticulosBase(dtDetallePreparacion)

        PreparacionArticulosCompuestos.ActualizarTablasDetalleDesdeTablaVista()
    End Sub

    Private Sub dgConceptos_CellBorderStyleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgConceptos.CellBorderStyleChanged

    End Sub

    ''' <summary>
    ''' A row or column index of -1 means a header was clicked and is ignored. Each action that
    ''' changes a concept's prepared quantity is bracketed by DevolverArticulosBase before and
    ''' ConfirmarArticulosBase after.
    ''' </summary>
    Private Sub dgConceptos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellClick
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then 'Comprobar si se ha pulsado en una casilla valida
            Select Case e.ColumnIndex
                Case cConfirmar.Index 'Miro si es el boton de preparar un articulo
                    DevolverArticulosBase(dgConceptos.Rows(e.RowIndex))
                    Me.PrepararFila(e.RowIndex, True, False)
                    ConfirmarArticulosBase(dgConceptos.Rows(e.RowIndex))
                Case cCantidadPreparada.Index, cUbicacion.Index 'Alguna celda de datos desde donde se puede cambiar la cantidad preparada
                    DevolverArticulosBase(dgConceptos.Rows(e.RowIndex))
                    ModificarCantidadUbicacionFila(e.RowIndex, False, False)
                    ConfirmarArticulosBase(dgConceptos.Rows(e.RowIndex))
                Case cComponer.Index
                    Dim dlg As New dlgDetalleComposicionArticulos
                    dlg.Owner = Me
                    dlg.FilaArticulo = Me.dgConceptos.Rows(e.RowIndex)
                    dlg.PreparacionAC = Me.PreparacionArticulosCompuestos
                    ' The dialog shows what remains: to prepare 10 with 4 prepared shows 6.
                    dlg.lbCantPreparar.Text = dgConceptos.Rows(e.RowIndex).Cells(cCantidadPreparar.Name).Value - dgConceptos.Rows(e.RowIndex).Cells(cCantidadPreparada.Name).Value
                    If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' Only a positive amount is added to the prepared cell, so 4 prepared plus
                        ' 3 from the dialog gives 7; a cancel or zero leaves the row and base
                        ' items alone.
                        If IsNumeric(dlg.CantidadPreparada) And dlg.CantidadPreparada > 0 Then 'Si es un numero positivo
                            DevolverArticulosBase(dgConceptos.Rows(e.RowIndex))
                            With dgConceptos.Rows(e.RowIndex).Cells(cCantidadPreparada.Name)
                                .Value += dlg.CantidadPreparada
                            End With
                            ConfirmarArticulosBase(dgConceptos.Rows(e.RowIndex))
                        End If
                    End If
                    ' Disposing the dialog stops its scanner timer, which would otherwise go on taking the reads.
                    dlg.Dispose()
                Case Else 'No se ha pulsado en ninguna zona especial, por lo que no se tiene en cuenta el evento'
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Clicks on base-item rows change only that grid's row, with EsArticuloBase set and no
    ''' DevolverArticulosBase or ConfirmarArticulosBase calls.
    ''' </summary>
    Private Sub dgArticulosBase_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgArticulosBase.CellClick
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then 'Comprobar si se ha pulsado en una casilla valida
            Select Case e.ColumnIndex
                Case cConfirmar.Index 'Miro si es el boton de preparar un articulo
                    PrepararFila(e.RowIndex, True, True)
                Case cCantidadPreparada.Index, cUbicacion.Index 'Alguna celda de datos desde donde se puede cambiar la cantidad preparada
                    ModificarCantidadUbicacionFila(e.RowIndex, True, False)
                Case Else 'No se ha pulsado en ninguna zona especial, por lo que no se tiene en cuenta el evento'
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Marks one row as prepared. With NotificarBloqueos set, a blocked row asks first, and No
    ''' leaves it untouched. The row colour is then set to red if blocked and green otherwise,
    ''' matching the load colours.
    ''' </summary>
    Private Sub PrepararFila(ByVal Fila As Integer, ByVal NotificarBloqueos As Boolean, ByVal EsArticuloBase As Boolean)
        Dim permitir As Boolean = True
        If NotificarBloqueos Then
            If Not EsArticuloBase Then
                If dgConceptos.Rows(Fila).Cells(cBloqueo.Name).Value Then
                    If MsgBox("Precaución: la ubicacion está bloqueada (marcada en rojo intenso). ¿Está seguro de pasar la cantidad a preparado?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation) = MsgBoxResult.No Then
                        permitir = False
                    End If
                End If
            Else
                If dgArticulosBase.Rows(Fila).Cells(cBloqueoAB.Name).Value Then
                    If MsgBox("Precaución: la ubicacion está bloqueada (marcada en rojo intenso). ¿Está seguro de pasar la cantidad a preparado?", MsgBoxStyle.YesNo + MsgBoxStyle.Exclamation) = MsgBoxResult.No Then
                        permitir = False
                    End If
                End If
            End If
        Else
            permitir = True
        End If

        If permitir Then
            If Not EsArticuloBase Then
                ' A concept row takes the amount returned by ObtenerCantidadPosible, rather than
                ' simply copying its to-prepare value.
                dgConceptos.Rows(Fila).Cells(cCantidadPreparada.Name).Value = ObtenerCantidadPosible(dgConceptos.Rows(Fila), -1)
                If dgConceptos.Rows(Fila).Cells(cBloqueo.Name).Value Then
                    dgConceptos.Rows(Fila).DefaultCellStyle.BackColor = Color.Red
                Else
                    dgConceptos.Rows(Fila).DefaultCellStyle.BackColor = Color.LightGreen
                End If
            Else
                ' A base row copies its to-prepare value straight into prepared.
                dgArticulosBase.Rows(Fila).Cells(cPreparadoAB.Name).Value = dgArticulosBase.Rows(Fila).Cells(cPrepararAB.Name).Value
                If dgArticulosBase.Rows(Fila).Cells(cBloqueoAB.Name).Value Then
                    dgArticulosBase.Rows(Fila).DefaultCellStyle.BackColor = Color.Red
                Else
                    dgArticulosBase.Rows(Fila).DefaultCellStyle.BackColor = Color.LightGreen
                End If
            End If
        End If
    End Sub

End Class
