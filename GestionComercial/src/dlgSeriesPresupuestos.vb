''' <summary>
''' Maintains the series letters kept in the SeriesPresupuestos table. Loading the form fills the
''' list view, the add and delete buttons insert or remove a letter and then rebuild the list, and
''' the checkbox stores the hidden state of the selected series. The shared flag
''' Aplicacion.MostrarSeriesOcultas decides both whether hidden series are listed and whether the
''' checkbox is visible, and Ctrl+Alt+N flips it. Selecting a row reads its stored state back into
''' the checkbox, and each add, delete or flag change reruns GeneraTabla so the list matches the
''' table.
''' </summary>
Public Class dlgSeriesPresupuestos

    Private Sub dlgSeriesPresupuestos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The checkbox is offered only while hidden series are being listed too.
        If Aplicacion.MostrarSeriesOcultas = True Then
            chOcultarSerie.Visible = True
        Else
            chOcultarSerie.Visible = False
        End If

        Call GeneraTabla()

    End Sub


    Private Sub GeneraTabla()

        Dim Reg As DataRow
        Dim ds As New DataSet
        Dim Condicion As String

        ' With the flag off, rows whose OcultarSerie is set are skipped, and isnull counts a null
        ' as 0 so a never-marked series stays listed; the WHERE 1=1 lets the optional condition
        ' always start with AND.
        If Aplicacion.MostrarSeriesOcultas = True Then
            Condicion = ""
        Else
            Condicion = " AND isnull(OcultarSerie,0)=0"
        End If

        ConsultaSQL("SELECT Serie FROM SeriesPresupuestos WHERE 1=1 " & Condicion & " ORDER BY Serie", ds)
        ' The list is emptied first so a rebuild never leaves stale or doubled items.
        Tabla.Items.Clear()
        If ds.Tables(0).Rows.Count > 0 Then
            For Each Reg In ds.Tables(0).Rows
                Tabla.Items.Add(ExtraeCampo(Reg(0), "", "dd/MM/yy"))
            Next
        End If
        ' The letter picker is reset to its first entry after every rebuild, including the one
        ' after an add.
        cmbSerie.SelectedIndex = 0

    End Sub

    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click

        Dim ds As New DataSet
        ' Only an entry exactly one character long passes, so typed text such as "AB" (length 2)
        ' is rejected.
        If cmbSerie.SelectedIndex < 0 Or Len(cmbSerie.Text) <> 1 Then
            MsgBox("No se ha podido añadir, debe elegir una letra válida del desplegable", MsgBoxStyle.Exclamation)
            SetFocus2(cmbSerie)
            Exit Sub
        End If

        ' Checking for the letter before inserting keeps this form from adding the same series
        ' twice; quotes are doubled so the letter stays inside the SQL literal.
        ConsultaSQL("SELECT Serie FROM SeriesPresupuestos WHERE Serie='" & Replace(cmbSerie.Text, "'", "''") & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            MsgBox("No se ha podido añadir, la letra " & cmbSerie.Text & ", ya existe en la base de datos", MsgBoxStyle.Exclamation)
            SetFocus2(cmbSerie)
            Exit Sub
        End If

        ' The value is handed over already quoted and escaped.
        GuardaDatos("SeriesPresupuestos", "Serie", "'" & Replace(cmbSerie.Text, "'", "''") & "'")
        Call GeneraTabla()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click

        Dim s As Object
        Dim ds As DataSet
        Dim Reg As DataRow

        If Tabla.SelectedItems.Count <= 0 Then
            Exit Sub
        End If

        s = MsgBox("Ha decidido eliminar la serie de presupuestos '" & Tabla.SelectedItems(0).Text & "', ¿Desea continuar?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)

        If s = MsgBoxResult.Yes Then
            ds = New DataSet
            ' A series counts as in use when any NPResupuesto starts with its letter, e.g. a
            ' number beginning with "A" blocks deleting series A; this check runs only after the
            ' user confirms.
            ConsultaSQL("SELECT NPResupuesto FROM Presupuestos WHERE left(NPResupuesto,1)='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar la serie '" & Tabla.SelectedItems(0).Text & "' porque existe en algun presupuesto de esta serie.", MsgBoxStyle.Information)
                Exit Sub
            End If
            EjecutaSQL("DELETE SeriesPresupuestos WHERE Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            Call GeneraTabla()
        End If
    End Sub

    Private Sub dlgSeriesPresupuestos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F2
                ' Shortcuts act only when the matching button could be clicked.
                If btnAñadir.Visible And btnAñadir.Enabled Then
                    btnAñadir.PerformClick()
                End If
            Case Keys.F3
                If btnEliminar.Visible And btnEliminar.Enabled Then
                    btnEliminar.PerformClick()
                End If
            ' Each Boolean True converts to -1, so the expression equals Keys.N only while both
            ' Control and Alt are held; otherwise it is 0.
            Case Keys.N And e.Control And e.Alt
                If Aplicacion.MostrarSeriesOcultas = True Then
                    Aplicacion.MostrarSeriesOcultas = False
                    chOcultarSerie.Visible = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                    chOcultarSerie.Visible = True
                End If

                Call GeneraTabla()
        End Select
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub chOcultarSerie_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chOcultarSerie.KeyUp
        ' The space key toggles the box without a mouse click, so the same save runs here.
        If e.KeyCode = Keys.Space Then chOcultarSerie_MouseClick(sender, Nothing)
    End Sub

    Private Sub chOcultarSerie_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chOcultarSerie.MouseClick

        ' With no row selected the box is forced back to unchecked, so no state is saved without a
        ' series to attach it to.
        If Tabla.SelectedItems.Count > 0 Then
            If chOcultarSerie.Checked = True Then
                chOcultarSerie.Checked = True
                ' The hidden state is written as the text 'True' or 'False' for the selected
                ' letter.
                EjecutaSQL("Update SeriesPresupuestos set OcultarSerie='True' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            Else
                chOcultarSerie.Checked = False
                EjecutaSQL("Update SeriesPresupuestos set OcultarSerie='False' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            End If
        Else
            chOcultarSerie.Checked = False
        End If
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim ds As DataSet
        If Tabla.SelectedItems.Count > 0 Then
            ds = New DataSet
            ConsultaSQL("Select * from SeriesPresupuestos Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                ' A missing row or null value reads as False, leaving the box unchecked.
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
