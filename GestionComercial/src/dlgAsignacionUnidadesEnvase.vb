''' <summary>
''' Collects a unit count for each of up to three containers and stores each count against one order
''' line and process. The caller sets the public fields before the dialog is shown. Load reveals and
''' labels only the enabled slots. Accept checks and saves slots 1, 2 and 3 in that order and closes
''' only if every enabled slot has a non-zero count. Cancel closes without saving anything.
''' </summary>
Public Class dlgAsignacionUnidadesEnvase

    ''' <summary>
    ''' These three values identify the record that every save call in Accept writes to, so they
    ''' must be set before Accept is clicked.
    ''' </summary>
    Public NOrden As String
    Public IDLinea As Integer
    Public NProceso As Integer

    ''' <summary>
    ''' Each flag enables one slot. Load reads it once to show that slot's panel, and Accept reads
    ''' it to require and save that slot's units.
    ''' </summary>
    Public Envasado1 As Boolean
    Public Envasado2 As Boolean
    Public Envasado3 As Boolean

    ''' <summary>
    ''' Each name is used in its slot's label and in its validation message.
    ''' </summary>
    Public NombreEnvase1 As String
    Public NombreEnvase2 As String
    Public NombreEnvase3 As String

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' VB's And does not short-circuit, so the text is parsed even for a disabled slot. A
        ' parsed value of 0 rejects the input and moves focus to the box.
        If Envasado1 And TextoNumerico(Me.txtUnidadesEnvase1.Text, "0", -1, False) = 0 Then
            MsgBox("Atención: Debe especificar las unidades para el envase " & Me.NombreEnvase1, MsgBoxStyle.Information)
            Me.txtUnidadesEnvase1.Focus()
            Exit Sub
        End If

        ' Each slot is saved as soon as it passes. If slot 2 then fails, slot 1 is already stored
        ' while the dialog stays open.
        If Envasado1 Then clsOrdenProduccion.EstablecerUnidadesPorEnvaseAutomatico(Me.NOrden, Me.IDLinea, Me.NProceso, 1, TextoNumerico(Me.txtUnidadesEnvase1.Text, "0", -1, False))

        If Envasado2 And TextoNumerico(Me.txtUnidadesEnvase2.Text, "0", -1, False) = 0 Then
            MsgBox("Atención: Debe especificar las unidades para el envase " & Me.NombreEnvase2, MsgBoxStyle.Information)
            Me.txtUnidadesEnvase2.Focus()
            Exit Sub
        End If

        If Envasado2 Then clsOrdenProduccion.EstablecerUnidadesPorEnvaseAutomatico(Me.NOrden, Me.IDLinea, Me.NProceso, 2, TextoNumerico(Me.txtUnidadesEnvase2.Text, "0", -1, False))

        If Envasado3 And TextoNumerico(Me.txtUnidadesEnvase3.Text, "0", -1, False) = 0 Then
            MsgBox("Atención: Debe especificar las unidades para el envase " & Me.NombreEnvase3, MsgBoxStyle.Information)
            Me.txtUnidadesEnvase3.Focus()
            Exit Sub
        End If

        If Envasado3 Then clsOrdenProduccion.EstablecerUnidadesPorEnvaseAutomatico(Me.NOrden, Me.IDLinea, Me.NProceso, 3, TextoNumerico(Me.txtUnidadesEnvase3.Text, "0", -1, False))

        ' This line runs only when all enabled slots have passed their check.
        Me.Close()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub dlgAsignacionUnidadesEnvase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load only makes panels visible and never hides them.
        If Envasado1 Then
            Me.pEnvase1.Visible = True
            Me.lbEnvase1.Text = "Uds. " & NombreEnvase1 & ":"
        End If

        If Envasado2 Then
            Me.pEnvase2.Visible = True
            Me.lbEnvase2.Text = "Uds. " & NombreEnvase2 & ":"
        End If

        If Envasado3 Then
            Me.pEnvase3.Visible = True
            Me.lbEnvase3.Text = "Uds. " & NombreEnvase3 & ":"
        End If

    End Sub

    Private Sub txtUnidadesEnvase1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUnidadesEnvase1.TextChanged
        ' All three boxes get the same formatting call with argument 1.
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtUnidadesEnvase2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUnidadesEnvase2.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub txtUnidadesEnvase3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUnidadesEnvase3.TextChanged
        FormatoTextBox(sender, 1)
    End Sub
End Class
