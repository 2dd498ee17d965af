' Handles envase operations on the production order detail form for envase types 1 to 3: moving
' quantities between envases, closing the current envase and choosing which envase is current.
' Every operation works through shared clsOrdenProduccion methods keyed by NOrden and IDLinea plus
' the envase type. Where a modal dialog is shown, ActivarTimers(False) runs before it and
' ActivarTimers(True) after it. Each operation ends with ResetearContadoresBloqueo.
Imports GestionComercial.ModuloComun


Partial Public Class frmDetalleProcesoOrden
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Moves quantities of the given envase type from the dialog's origin envase to its destination
    ''' envase, level by level, and can print labels. CargaProceso, ActivarTimers(True) and
    ''' ResetearContadoresBloqueo run whether or not the dialog was confirmed.
    ''' </summary>
    Private Sub CambioEnvase(ByVal TipoEnvase As Integer)

        ActivarTimers(False)

        ' The dialog receives the order, line, type and the three envase names; afterwards ok,
        ' dtEnvases, NEnvaseOrigen and NEnvaseDestino are read from it.
        Dim dl As New dlgCambioEnvase
        dl.Owner = Me
        dl.NOrden = NOrden
        dl.IDLinea = IDLinea
        dl.TipoEnvase = TipoEnvase
        dl.NombreEnvase1 = NombreEnvase1
        dl.NombreEnvase2 = NombreEnvase2
        dl.NombreEnvase3 = NombreEnvase3
        dl.ShowDialog()

        If dl.ok Then

            Dim Imprimir As Boolean
            Dim Etiquetar As Boolean

            ' The three cases differ only in the labelling flag and the labeller they use. Any
            ' TipoEnvase outside 1 to 3 changes nothing and only reloads the process.
            Select Case TipoEnvase

                Case 1

                    ' The operator is asked only when labelling is enabled for this type;
                    ' otherwise Imprimir stays False and no labels are printed.
                    If EtiquetadoEnvase1 Then
                        Etiquetar = MsgBox("¿Desea imprimir las etiquetas de los envases afectados por el cambio?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes
                        If Etiquetar Then
                            Imprimir = True
                        End If
                    End If

                    For Each dr As DataRow In dl.dtEnvases.Rows

                        ' Only rows whose Cantidad evaluates above zero are moved, so a level left
                        ' at 0 or blank in the dialog is skipped and gets no label either.
                        If TextoNumerico(ExtraeCampo(dr("Cantidad"), 0), "0") > 0 Then

                            ' One call per level. The row's quantity and NNivel go with the origin
                            ' and destination envase chosen once in the dialog.
                            clsOrdenProduccion.CambiarEnvase(NOrden, IDLinea, dr("Cantidad"), TipoEnvase, dl.NEnvaseOrigen, dl.NEnvaseDestino, dr("NNivel"))

                            If Imprimir Then
                                ' The label is printed for the row's own NEnvase, one label per
                                ' moved row, on the labeller tied to type 1.
                                clsOrdenProduccion.ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, TipoEnvase, dr("NEnvase"), TerminalProduccion.EtiquetadoraEnvasado1)
                            End If

                        End If

                    Next

                Case 2

                    If EtiquetadoEnvase2 Then
                        Etiquetar = MsgBox("¿Desea imprimir las etiquetas de los envases afectados por el cambio?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes
                        If Etiquetar Then
                            Imprimir = True
                        End If
                    End If

                    For Each dr As DataRow In dl.dtEnvases.Rows

                        If TextoNumerico(ExtraeCampo(dr("Cantidad"), 0), "0") > 0 Then

                            clsOrdenProduccion.CambiarEnvase(NOrden, IDLinea, dr("Cantidad"), TipoEnvase, dl.NEnvaseOrigen, dl.NEnvaseDestino, dr("NNivel"))

                            If Imprimir Then
                                clsOrdenProduccion.ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, TipoEnvase, dr("NEnvase"), TerminalProduccion.EtiquetadoraEnvasado2)
                            End If

                        End If

                    Next

                Case 3

                    If EtiquetadoEnvase3 Then
                        Etiquetar = MsgBox("¿Desea imprimir las etiquetas de los envases afectados por el cambio?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes
                        If Etiquetar Then
                            Imprimir = True
                        End If
                    End If

                    For Each dr As DataRow In dl.dtEnvases.Rows

                        If TextoNumerico(ExtraeCampo(dr("Cantidad"), 0), "0") > 0 Then

                            clsOrdenProduccion.CambiarEnvase(NOrden, IDLinea, dr("Cantidad"), TipoEnvase, dl.NEnvaseOrigen, dl.NEnvaseDestino, dr("NNivel"))

                            If Imprimir Then
                                clsOrdenProduccion.ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, TipoEnvase, dr("NEnvase"), TerminalProduccion.EtiquetadoraEnvasado3)
                            End If

                        End If

                    Next

            End Select

        End If

        ' Reloads the process data so the form reflects the changes just made.
        CargaProceso()

        ActivarTimers(True)

        ResetearContadoresBloqueo()

    End Sub


    ''' <summary>
    ''' Closes the current envase of type 2. Its label is printed first if type 2 labelling is on,
    ''' so it always refers to the envase being closed.
    ''' </summary>
    Private Sub btnCerrarEnvase2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrarEnvase2.Click

        If EtiquetadoEnvase2 Then
            clsOrdenProduccion.ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, 2, clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 2), TerminalProduccion.EtiquetadoraEnvasado2)
        End If

        ' If the current envase is the last one, a new envase is created and its returned value is
        ' shown. Otherwise the operator chooses which envase becomes current.
        If clsOrdenProduccion.ObtenerUltimoEnvase(NOrden, IDLinea, 2) = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 2) Then

            lbEnvaseActual2.Text = clsOrdenProduccion.CrearNuevoEnvase(NOrden, IDLinea, 2)

        Else

            ' Timers are paused only on this branch, while the selection dialog is open.
            ActivarTimers(False)

            Dim dl As New dlgSeleccionEnvase
            dl.Owner = Me
            dl.NOrden = NOrden
            dl.IDLinea = IDLinea
            dl.TipoEnvase = 2
            dl.ShowDialog()

            If dl.ok Then

                clsOrdenProduccion.CambiarEnvaseActual(NOrden, IDLinea, 2, dl.NEnvase)
                lbEnvaseActual2.Text = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 2)

                ' The change button is shown again only when the selected envase is the last one;
                ' otherwise its visibility is left as it was.
                If lbEnvaseActual2.Text = clsOrdenProduccion.ObtenerUltimoEnvase(NOrden, IDLinea, 2) Then
                    btnCambiarEnvase2.Visible = True
                End If

            End If

            ActivarTimers(True)
        End If

        ResetearContadoresBloqueo()

    End Sub

    ''' <summary>
    ''' Same flow as btnCerrarEnvase2_Click for envase type 3, with its own labelling flag, labeller
    ''' and controls.
    ''' </summary>
    Private Sub btnCerrarEnvase3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrarEnvase3.Click

        If EtiquetadoEnvase3 Then
            clsOrdenProduccion.ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, 3, clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 3), TerminalProduccion.EtiquetadoraEnvasado3)
        End If

        If clsOrdenProduccion.ObtenerUltimoEnvase(NOrden, IDLinea, 3) = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 3) Then

            lbEnvaseActual3.Text = clsOrdenProduccion.CrearNuevoEnvase(NOrden, IDLinea, 3)

        Else

            ActivarTimers(False)

            Dim dl As New dlgSeleccionEnvase
            dl.Owner = Me
            dl.NOrden = NOrden
            dl.IDLinea = IDLinea
            dl.TipoEnvase = 3
            dl.ShowDialog()

            If dl.ok Then

                clsOrdenProduccion.CambiarEnvaseActual(NOrden, IDLinea, 3, dl.NEnvase)
                lbEnvaseActual3.Text = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 3)

                If lbEnvaseActual3.Text = clsOrdenProduccion.ObtenerUltimoEnvase(NOrden, IDLinea, 3) Then
                    btnCambiarEnvase3.Visible = True
                End If

            End If

            ActivarTimers(True)
        End If

        ResetearContadoresBloqueo()

    End Sub

    Private Sub SeleccionarEnvase(ByVal NEnvase As Integer)

    End Sub

    ''' <summary>
    ''' Lets the operator make another envase of type 2 current. After a confirmed choice, the label
    ''' shows the current envase as read back and CargarEnvases refreshes the envase list.
    ''' </summary>
    Private Sub btnCambiarEnvase2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarEnvase2.Click

        ActivarTimers(False)

        Dim dl As New dlgSeleccionEnvase
        dl.Owner = Me
        dl.NOrden = NOrden
        dl.IDLinea = IDLinea
        dl.TipoEnvase = 2
        dl.ShowDialog()

        If dl.ok Then

            clsOrdenProduccion.CambiarEnvaseActual(NOrden, IDLinea, 2, dl.NEnvase)
            lbEnvaseActual2.Text = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 2)
            CargarEnvases()

            ' This only hides the button, when the new current envase is not the last one. It is
            ' made visible again from btnCerrarEnvase2_Click.
            If lbEnvaseActual2.Text <> clsOrdenProduccion.ObtenerUltimoEnvase(NOrden, IDLinea, 2) Then
                btnCambiarEnvase2.Visible = False
            End If

        End If

        ActivarTimers(True)

        ResetearContadoresBloqueo()

    End Sub

    ''' <summary>
    ''' Mirror of btnCambiarEnvase2_Click for envase type 3.
    ''' </summary>
    Private Sub btnCambiarEnvase3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambiarEnvase3.Click

        ActivarTimers(False)

        Dim dl As New dlgSeleccionEnvase
        dl.Owner = Me
        dl.NOrden = NOrden
        dl.IDLinea = IDLinea
        dl.TipoEnvase = 3
        dl.ShowDialog()

        If dl.ok Then

            clsOrdenProduccion.CambiarEnvaseActual(NOrden, IDLinea, 3, dl.NEnvase)
            lbEnvaseActual3.Text = clsOrdenProduccion.ObtenerEnvaseActual(NOrden, IDLinea, 3)
            CargarEnvases()

            If lbEnvaseActual3.Text <> clsOrdenProduccion.ObtenerUltimoEnvase(NOrden, IDLinea, 3) Then
                btnCambiarEnvase3.Visible = False
            End If

        End If

        ActivarTimers(True)

        ResetearContadoresBloqueo()

    End Sub

    ''' <summary>
    ''' Type 2 quantity change. CambioEnvase handles the dialog, the moves and the labels.
    ''' </summary>
    Private Sub btnCambioEnvase2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEnvase2.Click
        CambioEnvase(2)
    End Sub

    ''' <summary>
    ''' Type 3 quantity change through the same routine.
    ''' </summary>
    Private Sub btnCambioEnvase3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEnvase3.Click
        CambioEnvase(3)
    End Sub

    Private Sub btnValidarUnidades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidarUnidades.Click
        ' Calls Validar with zero for both arguments. As after every other action here,
        ' ResetearContadoresBloqueo follows.
        Validar(0, 0)
        ResetearContadoresBloqueo()
    End Sub

End Class
