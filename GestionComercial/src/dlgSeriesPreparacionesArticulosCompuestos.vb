''' <summary>
''' Maintains the table of one-letter series used for compound-article preparations. It lists them,
''' adds a letter picked from cmbSerie, deletes a series no preparation uses, and stores a
''' per-series hidden flag. GeneraTabla is the single rebuild point: it runs on load, after each add
''' or delete, and when the show-hidden flag is toggled. The flag on Aplicacion decides both whether
''' hidden rows are listed and whether chOcultarSerie is shown. Selecting a row in Tabla loads its
''' flag into the checkbox, and clicking or space-toggling the box writes it back for that row.
''' </summary>
Public Class dlgSeriesPreparacionesArticulosCompuestos
    Private Sub dlgSeriesPreparacionesArticulosCompuestos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The hide checkbox is offered only in the mode where hidden series are also listed.
        If Aplicacion.MostrarSeriesOcultas = True Then chOcultarSerie.Visible = True Else chOcultarSerie.Visible = False
        GeneraTabla()
    End Sub

    Private Sub GeneraTabla()
        Dim RsLocal As New DataSet
        Dim sFiltroSerie As String

        If Aplicacion.MostrarSeriesOcultas = True Then
            sFiltroSerie = ""
        Else
            ' Through isnull, rows with a NULL OcultarSerie count as visible; the WHERE 1=1 lets
            ' this clause be appended with AND or left empty.
            sFiltroSerie = " AND isnull(OcultarSerie,0)=0"
        End If
        ConsultaSQL("SELECT Serie FROM SeriesPreparacionesArticulosCompuestos WHERE 1=1 " & sFiltroSerie & " ORDER BY Serie", RsLocal)

        Tabla.Items.Clear()
        If RsLocal.Tables(0).Rows.Count > 0 Then
            Dim Oracion As DataRow
            For Each Oracion In RsLocal.Tables(0).Rows
                ' Each row's first column, Serie, becomes one list item, kept in Serie order.
                Tabla.Items.Add(ExtraeCampo(Oracion.Item(0)))
            Next
        End If

        ' Resets the letter picker to its first entry after every rebuild, including right after
        ' an add.
        cmbSerie.SelectedIndex = 0
    End Sub

    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        ' Only a single character chosen from the list passes; a typed "AB" has length 2 and is
        ' refused before any query runs.
        If cmbSerie.SelectedIndex < 0 Or Len(cmbSerie.Text) <> 1 Then
            MsgBox("No se ha podido añadir, debe elegir una letra válida del desplegable", MsgBoxStyle.Exclamation)
            SetFocus2(cmbSerie)
            Exit Sub
        End If

        Dim RsLocal As New DataSet
        ' Checks for an existing row with the same letter before saving, so a series is not stored
        ' twice.
        ConsultaSQL("SELECT Serie FROM SeriesPreparacionesArticulosCompuestos WHERE Serie='" & cmbSerie.Text & "'", RsLocal)
        If RsLocal.Tables(0).Rows.Count > 0 Then
            MsgBox("No se ha podido añadir, la letra " & cmbSerie.Text & ", ya existe en la base de datos", MsgBoxStyle.Exclamation)
            SetFocus2(cmbSerie)
            Exit Sub
        End If

        GuardaDatos("SeriesPreparacionesArticulosCompuestos", "Serie", "'" & cmbSerie.Text & "'")
        GeneraTabla()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        ' Only the first selected item is used throughout; with nothing selected the handler does
        ' nothing.
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub

        Dim Res
        Res = MsgBox("Ha decidido eliminar la serie de preparaciones de pedidos '" & Tabla.SelectedItems(0).Text & "', ¿Desea continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If Res <> MsgBoxResult.Yes Then Exit Sub

        Dim RsLocal As New DataSet
        ' A series counts as in use when any preparation number starts with its letter; for
        ' example, preparation "A0001" blocks deleting series "A".
        ConsultaSQL("SELECT NPreparacion FROM PreparacionesArticulosCompuestos WHERE left(NPreparacion,1)='" & Tabla.SelectedItems(0).Text & "'", RsLocal)
        If RsLocal.Tables(0).Rows.Count > 0 Then
            MsgBox("No se puede eliminar la serie '" & Tabla.SelectedItems(0).Text & "' porque existe en alguna preparacion de pedidos de esta serie.", MsgBoxStyle.Information)
            Exit Sub
        End If

        EjecutaSQL("DELETE SeriesPreparacionesArticulosCompuestos WHERE Serie='" & Tabla.SelectedItems(0).Text & "'")
        GeneraTabla()
    End Sub

    Private Sub dlgSeriesPreparacionesArticulosCompuestos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F2
                ' Shortcuts go through PerformClick only when the button is visible and enabled,
                ' so they never bypass a disabled button.
                If btnAñadir.Visible And btnAñadir.Enabled Then btnAñadir.PerformClick()
            Case Keys.F3
                If btnEliminar.Visible And btnEliminar.Enabled Then btnEliminar.PerformClick()
            Case Keys.N And e.Control And e.Alt
                ' Flips the show-hidden flag, shows or hides the checkbox to match, and relists,
                ' so hidden series appear or disappear.
                If Aplicacion.MostrarSeriesOcultas = True Then
                    Aplicacion.MostrarSeriesOcultas = False
                    chOcultarSerie.Visible = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                    chOcultarSerie.Visible = True
                End If
                GeneraTabla()
        End Select
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub chOcultarSerie_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chOcultarSerie.KeyUp
        ' The space key toggles the box without a mouse click, so the same save runs here.
        If e.KeyCode = Keys.Space Then chOcultarSerie_MouseClick(sender, Nothing)
    End Sub

    ''' <summary>
    ''' MouseClick fires after Checked has toggled, so Checked is the new state; a keyboard toggle
    ''' comes here from chOcultarSerie_KeyUp.
    ''' </summary>
    Private Sub chOcultarSerie_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chOcultarSerie.MouseClick
        ' With nothing selected there is no row to update, so the box is forced back to unchecked.
        If Tabla.SelectedItems.Count > 0 Then
            If chOcultarSerie.Checked = True Then
                chOcultarSerie.Checked = True
                ' Stores the new state as the text 'True' or 'False' on the selected series only.
                EjecutaSQL("Update SeriesPreparacionesArticulosCompuestos set OcultarSerie='True' Where Serie='" & Tabla.SelectedItems(0).Text & "'")
            Else
                chOcultarSerie.Checked = False
                EjecutaSQL("Update SeriesPreparacionesArticulosCompuestos set OcultarSerie='False' Where Serie='" & Tabla.SelectedItems(0).Text & "'")
            End If
        Else
            chOcultarSerie.Checked = False
        End If
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            Dim RsLocal As New DataSet
            ConsultaSQL("Select * from SeriesPreparacionesArticulosCompuestos Where Serie='" & Tabla.SelectedItems(0).Text & "'", RsLocal)
            If RsLocal.Tables(0).Rows.Count > 0 Then
                ' Only a stored value read as True checks the box; a missing row or no selection
                ' leaves it unchecked, so the box never keeps a state from an earlier row.
                If ExtraeCampo(RsLocal.Tables(0).Rows(0).Item("OcultarSerie"), False) = True Then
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


End Class
