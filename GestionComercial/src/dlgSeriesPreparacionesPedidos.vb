''' <summary>
''' Dialog for maintaining the single-letter order-preparation series stored in
''' SeriesPreparacionesPedidos. It lists the series, adds a letter chosen in cmbSerie, and deletes a
''' series only when no preparation number starts with that letter. It also toggles a per-series
''' hidden flag. GeneraTabla reloads the list after every change, and its filter follows
''' Aplicacion.MostrarSeriesOcultas, which Ctrl+Alt+N flips together with the visibility of the hide
''' checkbox. The checkbox shows the flag of the selected item through Tabla_SelectedIndexChanged,
''' and its click handler writes changes back.
''' </summary>
Public Class dlgSeriesPreparacionesPedidos

    Private Sub dlgSeriesPreparacionesPedidos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The hide checkbox is only offered while hidden series are being listed.
        If Aplicacion.MostrarSeriesOcultas = True Then
            Me.chOcultarSerie.Visible = True
        Else
            Me.chOcultarSerie.Visible = False
        End If
        GeneraTabla()
    End Sub

    Private Sub GeneraTabla()
        Dim ds As New DataSet
        Dim sSQL As String
        Dim row As DataRow

        ' The WHERE 1=1 lets the optional clause be appended with AND. When hidden series are not
        ' shown, rows whose OcultarSerie is null or 0 are the only ones kept.
        If Aplicacion.MostrarSeriesOcultas = True Then
            sSQL = ""
        Else
            sSQL = " AND isnull(OcultarSerie,0)=0"
        End If
        ConsultaSQL("SELECT Serie FROM SeriesPreparacionesPedidos WHERE 1=1 " & sSQL & " ORDER BY Serie", ds)

        Tabla.Items.Clear()

        If ds.Tables(0).Rows.Count > 0 Then
            For Each row In ds.Tables(0).Rows
                Tabla.Items.Add(ExtraeCampo(row.Item(0), "", "dd/MM/yy"))
            Next
        End If
        ' Each reload resets the combo to its first entry.
        cmbSerie.SelectedIndex = 0
    End Sub

    Private Sub btnAñadir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Dim ds As DataSet

        ' An entry must be chosen and be exactly one character, because a series is matched
        ' against the first character of preparation numbers (see the delete check).
        If cmbSerie.SelectedIndex < 0 Or Len(cmbSerie.Text) <> 1 Then ' comprobamos si está en la tabla
            MsgBox("No se ha podido añadir, debe elegir una letra válida del desplegable", MsgBoxStyle.Exclamation)
            SetFocus2(cmbSerie)
            Exit Sub
        End If

        ds = New DataSet
        ' Duplicate check before saving; quotes are doubled so the letter is a valid SQL literal.
        ConsultaSQL("SELECT Serie FROM SeriesPreparacionesPedidos WHERE Serie='" & Replace(cmbSerie.Text, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            MsgBox("No se ha podido añadir, la letra " & cmbSerie.Text & ", ya existe en la base de datos", MsgBoxStyle.Exclamation)
            SetFocus2(cmbSerie)
        Else
            ' Saves the escaped, quoted letter into the Serie column, then reloads the list so the
            ' new series appears.
            GuardaDatos("SeriesPreparacionesPedidos", "Serie", "'" & Replace(cmbSerie.Text, "'", "''") & "'")
            GeneraTabla()
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Dim ret As Object
        If Tabla.SelectedItems.Count <= 0 Then
            Exit Sub
        End If
        ret = MsgBox("Ha decidido eliminar la serie de preparaciones de pedidos '" & Tabla.SelectedItems(0).Text & "', ¿Desea continuar?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
        If ret = MsgBoxResult.Yes Then
            Dim ds As New DataSet
            ' A series is in use when any NPreparacion begins with its letter; for example, series
            ' A is blocked by a preparation numbered A0001.
            ConsultaSQL("SELECT NPreparacion FROM PreparacionesPedidos WHERE left(NPreparacion,1)='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", ds)
            If (ds.Tables(0).Rows.Count > 0) Then
                MsgBox("No se puede eliminar la serie '" & Tabla.SelectedItems(0).Text & "' porque existe en alguna preparacion de pedidos de esta serie.", MsgBoxStyle.Information)
                Exit Sub
            End If
            EjecutaSQL("DELETE SeriesPreparacionesPedidos WHERE Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            GeneraTabla()
        End If
    End Sub

    Private Sub dlgSeriesPreparacionesPedidos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F2
                ' Shortcuts only fire when the button itself could be clicked, so they obey the
                ' same restrictions.
                If Me.btnAñadir.Visible = True And Me.btnAñadir.Enabled = True Then
                    Me.btnAñadir.PerformClick()
                End If
            Case Keys.F3
                If Me.btnEliminar.Visible = True And Me.btnEliminar.Enabled = True Then
                    Me.btnEliminar.PerformClick()
                End If

                'Ocultar o mostrar Series
            Case Keys.N And e.Control And e.Alt
                If Aplicacion.MostrarSeriesOcultas = True Then
                    Aplicacion.MostrarSeriesOcultas = False
                    Me.chOcultarSerie.Visible = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                    Me.chOcultarSerie.Visible = True
                End If
                ' Reload so the list reflects the new filter.
                GeneraTabla()

        End Select
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub chOcultarSerie_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chOcultarSerie.MouseClick
        ' MouseClick arrives after the checkbox has already toggled, so the current Checked value
        ' is what gets stored. With nothing selected, the box is reset to unchecked and nothing is
        ' written.
        If Tabla.SelectedItems.Count > 0 Then
            If chOcultarSerie.Checked = True Then
                chOcultarSerie.Checked = True
                EjecutaSQL("Update SeriesPreparacionesPedidos set OcultarSerie='True' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            Else
                chOcultarSerie.Checked = False
                EjecutaSQL("Update SeriesPreparacionesPedidos set OcultarSerie='False' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            End If
        Else
            chOcultarSerie.Checked = False
        End If
    End Sub

    Private Sub chOcultarSerie_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chOcultarSerie.KeyUp
        If e.KeyCode = Keys.Space Then
            ' Space toggles a checkbox without a mouse click, so the same handler is reused to
            ' persist the change; it never reads its event argument, so passing Nothing is
            ' harmless.
            chOcultarSerie_MouseClick(sender, Nothing)
        End If
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            Dim ds As New DataSet

            ConsultaSQL("Select * from SeriesPreparacionesPedidos Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                ' The flag is read with False as the second argument; anything other than True
                ' leaves the box unchecked.
                If ExtraeCampo(ds.Tables(0).Rows(0).Item("OcultarSerie"), False, "dd/MM/yy") = True Then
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
