''' <summary>
''' Manages the list of task series, each a single letter stored in the SeriesTareas table.
''' GeneraTabla fills the Tabla list, hiding series marked OcultarSerie unless the shared
''' Aplicacion.MostrarSeriesOcultas flag is on, and it runs again after every add, delete or flag
''' toggle so the list matches the table. Adding takes a letter from cmbSerie and rejects
''' duplicates, while deleting is refused as long as any task number begins with that letter.
''' Selecting a row loads its hidden flag into chOcultarSerie, and clicking that box or pressing
''' space on it writes the flag back. F2, F3 and Escape serve as keyboard shortcuts for add, delete
''' and close.
''' </summary>
Public Class dlgSeriesTareas

#Region "Declaraciones"

#End Region
#Region "CargarForm"

    Private Sub dlgSeriesTareas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Aplicacion.MostrarSeriesOcultas Then
            Me.chOcultarSerie.Visible = True
        Else
            Me.chOcultarSerie.Visible = False
        End If
        GeneraTabla()
    End Sub
    Private Sub GeneraTabla()
        Dim Series As New DataSet
        Dim filtro As String
        Dim i As DataRow

        ' The hidden checkbox is only meaningful while hidden series are listed, which is why the
        ' load handler ties its visibility to this same flag.
        If Aplicacion.MostrarSeriesOcultas Then
            filtro = ""
        Else
            ' isnull maps a NULL OcultarSerie to 0, so rows never flagged still count as visible.
            filtro = " AND isnull(OcultarSerie,0)=0"
        End If

        ' The constant 1=1 condition lets the optional filter be appended with a leading AND
        ' whether or not it is empty.
        ConsultaSQL("SELECT Serie FROM SeriesTareas WHERE 1=1 " & filtro & " ORDER BY Serie", Series)
        Tabla.Items.Clear()
        If Series.Tables(0).Rows.Count > 0 Then
            For Each i In Series.Tables(0).Rows
                Tabla.Items.Add(ExtraeCampo(i(0), "", "dd/MM/yy"))
            Next
        End If
        ' After each reload the letter dropdown goes back to its first entry.
        Me.cmbSerie.SelectedIndex = 0
    End Sub
#End Region
#Region "Botones"
    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        ' Both conditions are needed: there must be a selection, and the text must be exactly one
        ' character, so a typed value such as "AB" is rejected even though it came from the
        ' dropdown.
        If cmbSerie.SelectedIndex < 0 Or Len(cmbSerie.Text) <> 1 Then
            MsgBox("No se ha podido añadir, debe elegir una letra válida del desplegable", MsgBoxStyle.Exclamation)
            SetFocus2(cmbSerie)
            Exit Sub
        End If
        Dim Series As New DataSet
        ConsultaSQL("SELECT Serie FROM SeriesTareas WHERE Serie='" & cmbSerie.Text & "'", Series)
        If Series.Tables(0).Rows.Count > 0 Then
            MsgBox("No se ha podido añadir, la letra " & cmbSerie.Text & ", ya existe en la base de datos", MsgBoxStyle.Exclamation)
            SetFocus2(cmbSerie)
            Exit Sub
        End If

        ' The letter is inserted as a quoted string literal into the Serie column, and the list is
        ' rebuilt straight afterwards.
        GuardaDatos("SeriesTareas", "Serie", "'" & cmbSerie.Text & "'")
        GeneraTabla()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If Me.Tabla.SelectedItems.Count <= 0 Then Exit Sub
        Dim res
        res = MsgBox("Ha decidido eliminar la serie de tareas '" & Tabla.SelectedItems(0).Text & "', ¿Desea continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If res = MsgBoxResult.Yes Then
            Dim rss As New DataSet
            ' A series is identified by the first character of a task number, so a task numbered
            ' "A0012" blocks deleting series "A".
            ConsultaSQL("SELECT NTarea FROM Tareas WHERE left(NTarea,1)='" & Replace(Me.Tabla.SelectedItems(0).Text, "'", "''") & "'", rss)
            If rss.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar la serie '" & Tabla.SelectedItems(0).Text & "' porque existe en algua tarea de esta serie.", MsgBoxStyle.Information)
                Exit Sub
            End If
            EjecutaSQL("DELETE SeriesTareas WHERE Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            GeneraTabla()
        End If
    End Sub
#End Region

#Region "KeyDown"
    Private Sub dlgSeriesTareas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F2
                If Me.btnAñadir.Visible And Me.btnAñadir.Enabled Then
                    btnAñadir.PerformClick()
                End If
            Case Keys.F3
                If Me.btnEliminar.Visible And Me.btnEliminar.Enabled Then
                    btnEliminar.PerformClick()
                End If
            ' This case flips the shared MostrarSeriesOcultas flag, shows or hides the checkbox to
            ' match, and reloads the list with the new filter.
            Case Keys.N And e.Control And e.Alt
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                    Me.chOcultarSerie.Visible = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                    Me.chOcultarSerie.Visible = True
                End If
                GeneraTabla()
        End Select
    End Sub
   
#End Region

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub chOcultarSerie_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chOcultarSerie.KeyUp
        ' The space key toggles the box without a mouse click, so the same save runs here.
        If e.KeyCode = Keys.Space Then chOcultarSerie_MouseClick(sender, Nothing)
    End Sub

    ''' <summary>
    ''' By the time this runs the click has already toggled Checked, so the current state is the one
    ''' written to OcultarSerie for the selected series. When no series is selected, the box is
    ''' forced back to unchecked and nothing is saved.
    ''' </summary>
    Private Sub chOcultarSerie_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles chOcultarSerie.MouseClick
        If Tabla.SelectedItems.Count > 0 Then
            If chOcultarSerie.Checked Then
                chOcultarSerie.Checked = True
                EjecutaSQL("Update SeriesTareas set OcultarSerie='True' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            Else
                chOcultarSerie.Checked = False
                EjecutaSQL("Update SeriesTareas set OcultarSerie='False' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            End If
        Else
            Me.chOcultarSerie.Checked = False
        End If
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            Dim rs As New DataSet
            ConsultaSQL("Select * from SeriesTareas Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", rs)
            If rs.Tables(0).Rows.Count > 0 Then
                ' The flag is read through ExtraeCampo with False as its second argument, and the
                ' box is checked only when the result equals True. A series missing from the table
                ' leaves the box cleared.
                If ExtraeCampo(rs.Tables(0).Rows(0).Item("OcultarSerie"), False, "dd/MM/yy") = True Then
                    chOcultarSerie.Checked = True
                Else
                    chOcultarSerie.Checked = False
                End If
            Else
                chOcultarSerie.Checked = False
            End If
        Else
            Me.chOcultarSerie.Checked = False
        End If
    End Sub
End Class
