' A dialog for maintaining the single-letter series stored in SeriesAlbaranesSalidaP. It lists
' them in Tabla, adds a letter chosen in cmbSerie, deletes a selected one, and saves a per-series
' hidden flag through chOcultarSerie. Aplicacion.MostrarSeriesOcultas is shared state: it decides
' whether hidden series are listed and whether the checkbox shows, and the KeyDown handler flips
' it. GeneraTabla reloads the list after every change, so the list and the database stay in step.
Imports System.Data.SqlClient
Public Class dlgSeriesAlbaranSalidaP

    Private Sub dlgSeriesAlbaranSalidaP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The hide checkbox only appears while hidden series are being shown, since otherwise
        ' flagged series are not listed to select.
        If Aplicacion.MostrarSeriesOcultas Then chOcultarSerie.Visible = True Else chOcultarSerie.Visible = False

        GeneraTabla()
    End Sub

    Private Sub GeneraTabla()
        Dim ds As New DataSet
        Dim condicion As String
        ' The fixed "WHERE 1=1" lets this optional clause be appended with AND. isnull maps a
        ' missing flag to 0, so series never flagged still count as visible.
        If Aplicacion.MostrarSeriesOcultas Then
            condicion = ""
        Else
            condicion = " AND isnull(OcultarSerie,0)=0"
        End If
        ConsultaSQL("SELECT Serie FROM SeriesAlbaranesSalidaP WHERE 1=1 " & condicion & " ORDER BY Serie", ds)
        Tabla.Items.Clear()
        If ds.Tables(0).Rows.Count > 0 Then
            For Each dr As DataRow In ds.Tables(0).Rows
                Tabla.Items.Add(ExtraeCampo(dr(0)))
            Next
        End If
        ' Each reload resets the letter combo to its first entry.
        cmbSerie.SelectedIndex = 0
    End Sub

    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        ' The selection must exist and be exactly one character. For example, text "AB" has length
        ' 2 and is rejected before any query runs.
        If cmbSerie.SelectedIndex < 0 Or Len(cmbSerie.Text) <> 1 Then
            MsgBox("No se ha podido añadir, debe elegir una letra válida del desplegable", MsgBoxStyle.Exclamation)
            SetFocus2(cmbSerie)
            Exit Sub
        End If

        Dim ds As New DataSet
        ' Duplicate check: an existing row with the same letter stops the insert below.
        ConsultaSQL("SELECT Serie FROM SeriesAlbaranesSalidaP WHERE Serie='" & Replace(cmbSerie.Text, "'", "''") & "'", ds)

        If ds.Tables(0).Rows.Count > 0 Then
            MsgBox("No se ha podido añadir, la letra " & cmbSerie.Text & ", ya existe en la base de datos", MsgBoxStyle.Exclamation)
            SetFocus2(cmbSerie)
            Exit Sub
        End If

        ' The value is passed already wrapped in single quotes, with embedded quotes doubled.
        GuardaDatos("SeriesAlbaranesSalidaP", "Serie", "'" & Replace(cmbSerie.Text, "'", "''") & "'")
        GeneraTabla()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        Dim SQL As String
        Dim ds As DataSet
        Dim Resp
        Resp = MsgBox("Ha decidido eliminar la serie de pedidos '" & Tabla.SelectedItems.Item(0).Text & "', ¿Desea continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If Resp = MsgBoxResult.Yes Then
            ds = New DataSet
            ' A series counts as in use when any NAlbaran begins with its letter. For example,
            ' series "A" cannot be deleted while "A0012" exists.
            ConsultaSQL("SELECT NAlbaran FROM AlbaranesSalidaP WHERE left(NAlbaran,1)='" & Replace(Tabla.SelectedItems.Item(0).Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar la serie '" & Tabla.SelectedItems.Item(0).Text & "' porque existe en algun pedido de esta serie.", MsgBoxStyle.Information)
                Exit Sub
            End If

            ' Deletion happens only after the user confirms and the usage check finds no rows.
            SQL = "DELETE SeriesAlbaranesSalidaP WHERE Serie='" & Replace(Tabla.SelectedItems.Item(0).Text, "'", "''") & "'"
            EjecutaSQL(SQL)
            GeneraTabla()
        End If
    End Sub

    Private Sub dlgSeriesAlbaranSalidaP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape : Me.Close()
            ' Shortcuts click a button only when it is visible and enabled, so they respect the
            ' same state as the mouse.
            Case Keys.F2 : If btnAñadir.Visible And btnAñadir.Enabled Then Call btnAñadir.PerformClick()
            Case Keys.F3 : If btnEliminar.Visible And btnEliminar.Enabled Then Call btnEliminar.PerformClick()
            Case Keys.N And e.Control And e.Alt
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                    chOcultarSerie.Visible = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                    chOcultarSerie.Visible = True
                End If
                ' The list is reloaded so hidden series appear or disappear at once with the flag
                ' change.
                GeneraTabla()
        End Select
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Call Close()
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            Dim ds As New DataSet
            ConsultaSQL("Select * from SeriesAlbaranesSalidaP Where Serie='" & Replace(Tabla.SelectedItems.Item(0).Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                ' The checkbox mirrors the stored flag of the selected series. No selection, or no
                ' matching row, leaves it unchecked.
                If ExtraeCampo(ds.Tables(0).Rows.Item(0).Item("OcultarSerie"), False) = True Then
                    chOcultarSerie.Checked = True
                Else
                    chOcultarSerie.Checked = False
                End If
            Else
                chOcultarSerie.Checked = False
            End If
        Else
            chOcultarSerie.Checked = False
        End If

    End Sub

    Private Sub chOcultarSerie_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chOcultarSerie.KeyUp
        ' The space key toggles the box without a mouse click, so the same save runs here.
        If e.KeyCode = Keys.Space Then chOcultarSerie_MouseClick(sender, Nothing)
    End Sub

    ''' <summary>
    ''' The checkbox has already toggled itself by the time this runs, so its current state is what
    ''' gets written for the selected series. With nothing selected, the box is reset to unchecked
    ''' and nothing is saved.
    ''' </summary>
    Private Sub chOcultarSerie_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chOcultarSerie.MouseClick
        If Tabla.SelectedItems.Count > 0 Then
            If chOcultarSerie.Checked = True Then
                chOcultarSerie.Checked = True
                EjecutaSQL("Update SeriesAlbaranesSalidaP set OcultarSerie='True' Where Serie='" & Replace(Tabla.SelectedItems.Item(0).Text, "'", "''") & "'")
            Else
                chOcultarSerie.Checked = False
                EjecutaSQL("Update SeriesAlbaranesSalidaP set OcultarSerie='False' Where Serie='" & Replace(Tabla.SelectedItems.Item(0).Text, "'", "''") & "'")
            End If
        Else
            chOcultarSerie.Checked = False
        End If
    End Sub
End Class
