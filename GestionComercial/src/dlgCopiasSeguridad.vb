''' <summary>
''' Backs up and restores the application's SQL Server database with T-SQL BACKUP and RESTORE over
''' the shared Conexion, naming the database and the backup file from BaseDatosApli plus the Empresa
''' code, which is omitted when it is "00". The backup folder and the last-backup result line are
''' kept in the local CopiaSeguridad table through clsDatosLocales, read on load and rewritten after
''' browsing or backing up. Each operation disables all buttons first and re-enables them
''' afterwards, so the dialog cannot be closed or re-triggered mid-run.
''' </summary>
Public Class dlgCopiasSeguridad

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnExaminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExaminar.Click
        If IO.Directory.Exists(txtRuta.Text) Then
            ' Preselects the current folder only when it exists.
            Examinar.SelectedPath = txtRuta.Text
        End If
        If Examinar.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If
        txtRuta.Text = Examinar.SelectedPath
        ' Persists the new folder at once; this also blanks the stored last-backup text.
        GuardarRuta()
    End Sub

    Private Sub btnCrearCopia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCrearCopia.Click
        Bloquear()
        If IO.Directory.Exists(txtRuta.Text) = False Then
            MsgBox("No se ha podido Efectuar la copia, Ruta incorrecta o unidad no disponible", MsgBoxStyle.Critical)
        Else
            Dim strSQL As String

            Dim Progreso As Integer = 0
            Barra.Minimum = 0
            Barra.Maximum = 100
            Barra.Value = Progreso
            Try
                Try
                    ' Lets the form repaint before the blocking backup call.
                    System.Windows.Forms.Application.DoEvents()
                    ' Doubling "]" keeps the name a valid bracketed identifier; with Empresa "03"
                    ' the database is BaseDatosApli followed by "03". WITH FORMAT overwrites any
                    ' existing backup in the target file.
                    strSQL = "BACKUP DATABASE [" & Replace(BaseDatosApli & IIf(Empresa = "00", "", Empresa), "]", "]]") & "] TO DISK = @Ruta WITH FORMAT"
                    Dim Com As New SqlClient.SqlCommand(strSQL, Conexion)
                    ' With Empresa "03" the file is folder\GestionComercial03_Copia.dat, and with
                    ' "00" it is folder\GestionComercial_Copia.dat; restore rebuilds the same
                    ' name.
                    Com.Parameters.AddWithValue("@Ruta", txtRuta.Text & "\GestionComercial" & IIf(Empresa = "00", "", Empresa) & "_Copia.dat")
                    ' CommandTimeout is in seconds.
                    Com.CommandTimeout = 600000
                    Conexion.Open()
                    Com.ExecuteNonQuery()
                    Conexion.Close()
                    Progreso = 100
                    Barra.Value = Progreso
                    System.Windows.Forms.Application.DoEvents()
                    lblUltima.Text = " Fecha: " & Format(Now, "dd/MM/yy") & "  Hora: " & Format(Now, "HH:mm:ss") & _
                        "  Resultado de la Copia: Correcta"
                    MsgBox("Copia de Seguridad realizada correctamente", MsgBoxStyle.Information)
                Catch ex As Exception
                    lblUltima.Text = " Fecha: " & Format(Now, "dd/MM/yy") & "  Hora: " & Format(Now, "HH:mm:ss") & _
                        "  Resultado de la Copia: Fallada"
                    MsgBox("La Copia de Seguridad ha Fallado." & vbNewLine & _
                            "Error: " & ex.Message, MsgBoxStyle.Critical)
                End Try
            Finally
                ' Closes the connection when an exception skipped the Close inside the inner Try;
                ' closing an already closed connection is harmless.
                Conexion.Close()
            End Try
            ' Stores the result line whether the backup succeeded or failed.
            GuardarUltima(lblUltima.Text)
        End If
        DesBloquear()
    End Sub


    Private Sub GuardarUltima(ByVal Cadena As String)
        Dim LDatos As New clsDatosLocales

        ' Clearing first keeps the table at a single row, the one LeerDatos reads.
        LDatos.DatosLocales.CopiaSeguridad.Rows.Clear()
        LDatos.DatosLocales.CopiaSeguridad.AddCopiaSeguridadRow(txtRuta.Text, Cadena)
        LDatos.Guardar()
    End Sub


    Private Sub GuardarRuta()
        Dim LDatos As New clsDatosLocales

        LDatos.DatosLocales.CopiaSeguridad.Rows.Clear()
        LDatos.DatosLocales.CopiaSeguridad.AddCopiaSeguridadRow(txtRuta.Text, "")
        LDatos.Guardar()
    End Sub

    Private Sub LeerDatos()
        Dim Copia As dsDatosLocales.CopiaSeguridadRow
        Dim LDatos As New clsDatosLocales

        ' Reads row 0, so at least one CopiaSeguridad row must already exist.
        Copia = LDatos.DatosLocales.CopiaSeguridad(0)
        txtRuta.Text = Copia.Ruta
        lblUltima.Text = Copia.UltimaCopia

    End Sub

    Private Sub dlgCopiasSeguridad_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LeerDatos()
    End Sub

    Private Sub btnRestaurar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestaurar.Click
        ' Only an explicit Yes continues; any other answer leaves without locking the buttons.
        Select Case MsgBox("Esta accion elimina los datos actuales por los de la copia." & vbNewLine & _
                        "¿Esta seguro de restaurar las bases de datos con la copia?", MsgBoxStyle.YesNo)
            Case MsgBoxResult.Yes
            Case Else
                Exit Sub
        End Select
        Bloquear()
        Dim strSQL As String
        ' Restore needs the exact backup file name that btnCrearCopia writes for the current
        ' Empresa.
        If IO.File.Exists(txtRuta.Text & "\GestionComercial" & IIf(Empresa = "00", "", Empresa) & "_Copia.dat") = False Then
            MsgBox("No se ha podido Restaurar la copia, Ruta incorrecta o unidad no disponible", MsgBoxStyle.Critical)
        Else
            Dim Progreso As Integer = 0
            Barra.Minimum = 0
            Barra.Maximum = 100
            Barra.Value = Progreso
            Try
                ' Drops pooled connections so idle ones do not keep the database in use and block
                ' RESTORE.
                SqlClient.SqlConnection.ClearAllPools()

                System.Windows.Forms.Application.DoEvents()
                ' USE MASTER moves this connection off the target database; WITH REPLACE
                ' overwrites the existing database.
                strSQL = "USE MASTER RESTORE DATABASE [" & Replace(BaseDatosApli & IIf(Empresa = "00", "", Empresa), "]", "]]") & "] FROM DISK = @Ruta WITH REPLACE"
                Dim Com As New SqlClient.SqlCommand(strSQL, Conexion)
                Com.Parameters.AddWithValue("@Ruta", txtRuta.Text & "\GestionComercial" & IIf(Empresa = "00", "", Empresa) & "_Copia.dat")
                Com.CommandTimeout = 600000
                Conexion.Open()
                Com.ExecuteNonQuery()
                Conexion.Close()
                Progreso = 100
                Barra.Value = Progreso
                System.Windows.Forms.Application.DoEvents()
                MsgBox("Restauración Finalizada Correctamente", MsgBoxStyle.Information)
            Catch ex As Exception
                MsgBox("No se ha podido restaurar la copia de seguridad." & vbNewLine & _
                        "Error: " & ex.Message, MsgBoxStyle.Critical)
            Finally
                Conexion.Close()
            End Try
        End If
        DesBloquear()
    End Sub

    ''' <summary>
    ''' Cerrar is disabled too, so the form cannot be closed while a command runs.
    ''' </summary>
    Private Sub Bloquear()
        btnCrearCopia.Enabled = False
        btnRestaurar.Enabled = False
        btnExaminar.Enabled = False
        btnCerrar.Enabled = False
    End Sub

    ''' <summary>
    ''' Both operation handlers call this on every path after Bloquear, including failures.
    ''' </summary>
    Private Sub DesBloquear()
        btnCrearCopia.Enabled = True
        btnRestaurar.Enabled = True
        btnExaminar.Enabled = True
        btnCerrar.Enabled = True
    End Sub

End Class
