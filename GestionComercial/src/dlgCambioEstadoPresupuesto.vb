''' <summary>
''' Dialog for switching a quote between four states. The caller fills Estado and FechaResp before
''' showing it. The Load handler maps Estado onto one radio button, and each radio's CheckedChanged
''' handler calls CambioEstado to show or hide the date panel. On Aceptar the checked radio is
''' mapped back to Estado and FechaResp and ok is set, so the caller should check ok before reading
''' the other fields.
''' </summary>
Public Class dlgCambioEstadoPresupuesto

    ''' <summary>
    ''' True only after Aceptar; Cancelar sets it False.
    ''' </summary>
    Public ok As Boolean
    Public Estado As String
    Public Operario As String
    Public FechaResp As Date


    Private Sub rbEnCurso_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEnCurso.CheckedChanged
        CambioEstado()
    End Sub

    Private Sub rbPendiente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPendiente.CheckedChanged
        CambioEstado()
    End Sub

    Private Sub rbReparado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbReparado.CheckedChanged
        CambioEstado()
    End Sub

    ''' <summary>
    ''' The date panel shows only for rbEnCurso and rbReparado. rbPasadoPedido hides it, yet Aceptar
    ''' still stores the picker's date for that state.
    ''' </summary>
    Private Sub CambioEstado()

        If rbPendiente.Checked = True Then

            pFechaFin.Visible = False

        ElseIf rbEnCurso.Checked = True Then

            pFechaFin.Visible = True

        ElseIf rbReparado.Checked = True Then

            pFechaFin.Visible = True

        ElseIf rbPasadoPedido.Checked Then

            pFechaFin.Visible = False

        End If

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.ok = False
        Me.Close()
    End Sub

    Private Sub dlgCambioEstadoPresupuesto_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Defaults the picker to today; the three non-pending cases below replace it with
        ' FechaResp. An unrecognised Estado leaves every radio unchecked.
        dtFechaFin.Value = Now.ToShortDateString()

        Select Case Me.Estado
            Case "PENDIENTE"
                rbPendiente.Checked = True

            Case "ACEPTADO"
                rbEnCurso.Checked = True
                dtFechaFin.Value = FechaResp

            Case "RECHAZADO"
                rbReparado.Checked = True
                dtFechaFin.Value = FechaResp

            Case "PASADO A PEDIDO"
                rbPasadoPedido.Checked = True
                dtFechaFin.Value = FechaResp


        End Select

    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        If rbPendiente.Checked = True Then
            Estado = "PENDIENTE"
            ' A pending quote carries no response date, so FechaResp goes back to the Date
            ' default.
            FechaResp = Nothing
        ElseIf rbEnCurso.Checked = True Then
            Estado = "ACEPTADO"
            FechaResp = dtFechaFin.Value
        ElseIf rbReparado.Checked = True Then
            Estado = "RECHAZADO"
            FechaResp = dtFechaFin.Value
        ElseIf rbPasadoPedido.Checked Then
            Estado = "PASADO A PEDIDO"
            FechaResp = dtFechaFin.Value
        End If

        Me.ok = True
        Me.Close()

    End Sub

    Private Sub rbPasadoPedido_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPasadoPedido.CheckedChanged
        CambioEstado()
    End Sub
End Class
