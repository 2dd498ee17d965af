''' <summary>
''' Identifies an operator either by a typed factory password or by a scanned access card,
''' optionally requiring that the operator may open or finalize a process. The caller sets
''' PermitirAbrir or PermitirFinalizar before showing the form, then reads Ok, NOperario and
''' Operario after it closes. Both entry paths end in Validar, so the same permission filter applies
''' to a typed password and to a scanned card. When a reader is active, a timer polls the
''' serial-port reader's buffer until a sign-in succeeds or the form is cancelled.
''' </summary>
Public Class frmLogin

    ''' <summary>
    ''' True only after a successful validation; every other way of closing leaves it False.
    ''' </summary>
    Public Ok As Boolean
    Public NOperario As Integer
    Public Operario As String
    Public PermitirAbrir As Boolean
    Public PermitirFinalizar As Boolean

    ''' <summary>
    ''' On failure the message depends on whether a permission was requested, since a matching
    ''' password without the required permission also fails.
    ''' </summary>
    Private Sub Aceptar()

        If Validar(txtPassWord.Text) = False Then
            If PermitirAbrir Or PermitirFinalizar Then
                MsgBox("Atención: El usuario seleccionado no tiene permiso para realizar esta acción", MsgBoxStyle.Information)
            Else
                MsgBox("Atención: Usuario no válido", MsgBoxStyle.Critical)
            End If

            txtPassWord.Focus()
            Exit Sub
        End If
        ' The timer is stopped before closing so no further tick acts on a closed form.
        tmrLectorCodigosBarras.Stop()
        tmrLectorCodigosBarras.Enabled = False
        Ok = True
        Me.Close()

    End Sub

    ''' <summary>
    ''' Returns True only when a row matches the password (and the permission column, if requested),
    ''' then fills NOperario and Operario from the first matching row.
    ''' </summary>
    Private Function Validar(ByVal Login As String) As Boolean
        Dim StrPermitirAbrirFinalizar As String
        Validar = False

        If Not Login = "" Then
            Dim Ds As New DataSet

            If PermitirAbrir Then StrPermitirAbrirFinalizar = " AND PermitirAbrirProceso=1"
            ' If both flags are set, this assignment replaces the previous one, so only the
            ' finalize condition is used.
            If PermitirFinalizar Then StrPermitirAbrirFinalizar = " AND PermitirFinalizarProceso=1"

            ' Doubling single quotes keeps a password such as O'Neil inside the SQL literal.
            ConsultaSQL("SELECT * FROM Operarios WHERE PasswordFabrica = '" & Login.Replace("'", "''") & "'" & StrPermitirAbrirFinalizar,
                Ds)
            If Ds.Tables(0).Rows.Count = 0 Then
                Validar = False
            Else
                Validar = True 'SI PASÓ, VARIABLE DB PASE A True
                NOperario = CInt(ExtraeCampo(Ds.Tables(0).Rows(0).Item("NOperario"), "", "dd/MM/yy"))
                Operario = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
            End If
        Else
            Validar = False
        End If

    End Function

    Private Sub txtPassWord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassWord.Click
        ' Opens the on-screen keyboard dialog, masked with asterisks and seeded with the current
        ' password text.
        Dim Teclado As New dlgTeclado
        With Teclado
            .Panel1.Visible = False
            .Texto.PasswordChar = "*"
            .Buffer = txtPassWord.Text
            .Foco = txtPassWord
            .ShowDialog()
        End With
    End Sub


    Private Sub txtPassWord_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles txtPassWord.KeyDown
        If e.KeyCode = Keys.Enter Then Aceptar()
    End Sub

    Private Sub txtPassWord_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPassWord.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    Private Sub btnAceptar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnAceptar.Click

        Aceptar()
    End Sub

    Private Sub btnCancelar_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnCancelar.Click
        tmrLectorCodigosBarras.Stop()
        tmrLectorCodigosBarras.Enabled = False
        Ok = False
        Me.Close()
    End Sub

    Private Sub tmrLectorCodigosBarras_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles tmrLectorCodigosBarras.Tick
        ' Disabled first so another tick cannot start while this scan is still being processed.
        tmrLectorCodigosBarras.Enabled = False
        Dim Datos As String = TerminalProduccion.LectorPuertoSerie.DatosLeidos

        If Not Datos = "" Then
            ' The buffer is cleared at once so the same scan is handled only once.
            TerminalProduccion.LectorPuertoSerie.DatosLeidos = ""
            Try
                If Len(Datos) > 2 Then
                    ' Card data must start with "OP". For "OP1234", the text after the prefix,
                    ' "1234", is passed to the card check.
                    If Mid(Datos, 1, 2) = "OP" Then
                        Dim Mensaje As String = ""
                        NOperario = clsOrdenProduccion.ComprobarTarjetaAccesoOperario(Mid(Datos.Trim, 3), Mensaje)
                        ' A positive operator number means the card was accepted. Its stored
                        ' password is then loaded and run through Validar so the permission filter
                        ' still applies.
                        If NOperario > 0 Then
                            Dim RS As New DataTable
                            ConsultaSQL("SELECT * FROM Operarios WHERE NOperario='" & NOperario & "'", RS, -1)
                            If RS.Rows.Count > 0 Then
                                txtPassWord.Text = ExtraeCampo(RS.Rows(0).Item("PasswordFabrica"), "", "dd/MM/yy")
                                If Validar(txtPassWord.Text) = False Then
                                    If PermitirAbrir Or PermitirFinalizar Then
                                        MsgBox("Atención: El usuario seleccionado no tiene permiso para realizar esta acción",
                                            MsgBoxStyle.Information)
                                    Else
                                        MsgBox("Atención: Usuario no válido", MsgBoxStyle.Critical)
                                    End If
                                    txtPassWord.Focus()
                                Else
                                    Ok = True
                                    Me.Close()
                                    ' Leaving here skips the re-enable below, so the timer stays
                                    ' off after a successful sign-in.
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                MsgBox("Atención: " & ex.Message, MsgBoxStyle.Exclamation)
            End Try
        End If
        ' Polling resumes after every tick except a successful sign-in, including when an
        ' exception was reported.
        tmrLectorCodigosBarras.Enabled = True
    End Sub

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Polling only starts when the terminal has a reader. Any stale reading is discarded first
        ' so it cannot sign someone in.
        If TerminalProduccion.ActivarLector Then
            LectorPuertoSerie.DatosLeidos = ""
            tmrLectorCodigosBarras.Enabled = True
            tmrLectorCodigosBarras.Start()
        End If
    End Sub
End Class
