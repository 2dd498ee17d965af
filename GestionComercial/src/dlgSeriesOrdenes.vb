''' <summary>
''' Manages the order series, each a single letter stored in SeriesOrdenes, in a dialog where series
''' can be added, deleted and flagged as hidden. GeneraTabla rebuilds the list from the database and
''' runs again after each add, delete or visibility switch. Aplicacion.MostrarSeriesOcultas is
''' shared state: when it is False, hidden series are left out of the list and the hide checkbox is
''' not shown. Selecting a list item loads its hidden flag into the checkbox, and clicking the
''' checkbox or pressing space on it writes the flag back for the selected series.
''' </summary>
Public Class dlgSeriesOrdenes

    Private Sub dlgSeriesOrdenes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The hide checkbox is offered only while hidden series are being listed.
        If Aplicacion.MostrarSeriesOcultas Then
            Me.chOcultarSerie.Visible = True
        Else
            Me.chOcultarSerie.Visible = False
        End If

        GeneraTabla()

    End Sub

    Private Sub GeneraTabla()

        Dim Tabla As New DataSet
        Dim SQLWhere As String

        ' With no extra filter every series is listed; otherwise only rows whose OcultarSerie is
        ' null or 0 are kept. "WHERE 1=1" lets the filter be appended with a leading AND.
        If Aplicacion.MostrarSeriesOcultas Then
            SQLWhere = ""
        Else
            SQLWhere = " AND isnull(OcultarSerie,0)=0"
        End If

        ConsultaSQL("SELECT Serie FROM SeriesOrdenes WHERE 1=1 " & SQLWhere & " ORDER BY Serie", Tabla)

        ' Clearing first keeps repeated rebuilds from duplicating items.
        Me.Tabla.Items.Clear()

        If Tabla.Tables(0).Rows.Count > 0 Then
            For Each registro As DataRow In Tabla.Tables(0).Rows
                Me.Tabla.Items.Add(ExtraeCampo(registro(0), "", "dd/MM/yy"))
            Next

        End If

        ' Resets the letter picker to its first entry after each rebuild.
        Me.cmbSerie.SelectedIndex = 0


    End Sub


    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click

        ' A series must be exactly one character, matching how orders are tied to a series through
        ' the first character of NOrden.
        If cmbSerie.SelectedIndex < 0 Or Not (Len(cmbSerie.Text) = 1) Then
            MsgBox("No se ha podido añadir, debe elegir una letra válida del desplegable", MsgBoxStyle.Exclamation)
            SetFocus2(cmbSerie)
            Exit Sub
        End If

        Dim Tabla As New DataSet
        ' Duplicates are rejected before inserting, because the letter alone identifies the
        ' series.
        ConsultaSQL("SELECT Serie FROM SeriesOrdenes WHERE Serie='" & Replace(cmbSerie.Text, "'", "''") & "'", Tabla)

        If Tabla.Tables(0).Rows.Count > 0 Then
            MsgBox("No se ha podido añadir, la letra " & cmbSerie.Text & ", ya existe en la base de datos", MsgBoxStyle.Exclamation)
            Call SetFocus2(cmbSerie)
            Exit Sub
        End If

        GuardaDatos("SeriesOrdenes", "Serie", "'" & Replace(cmbSerie.Text, "'", "''") & "'")
        Call GeneraTabla()

    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click

        If Me.Tabla.SelectedItems.Count <= 0 Then Exit Sub

        Dim Respuesta
        Dim Tabla As DataSet

        Respuesta = MsgBox("Ha decidido eliminar la serie de órdenes '" & Me.Tabla.SelectedItems(0).Text & "', ¿Desea continuar?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)

        ' 6 is the Yes result of a YesNo message box.
        If Respuesta = 6 Then
            Tabla = New DataSet
            ' An order belongs to a series when its number starts with that letter, so NOrden
            ' "B0042" is in series "B"; any such order blocks the deletion.
            ConsultaSQL("SELECT NOrden FROM Ordenes WHERE left(NOrden,1)='" & Replace(Me.Tabla.SelectedItems(0).Text, "'", "''") & "'", Tabla)

            If Tabla.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar la serie '" & Me.Tabla.SelectedItems(0).Text & "' porque existe en algua orden de esta serie.", 64)
                Exit Sub
            End If

            EjecutaSQL("DELETE SeriesOrdenes WHERE Serie='" & Replace(Me.Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            Call GeneraTabla()
        End If

    End Sub

    Private Sub dlgSeriesOrdenes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Call Me.Close()
            Case Keys.F2
                ' F2 and F3 act only when the matching button could also be clicked by hand.
                If Me.btnAñadir.Visible And Me.btnAñadir.Enabled Then Me.btnAñadir.PerformClick()
            Case Keys.F3
                If Me.btnEliminar.Visible And Me.btnEliminar.Enabled Then Me.btnEliminar.PerformClick()
            Case Keys.N And e.Control And e.Alt
                ' Flips the shared show-hidden setting and the checkbox visibility together, then
                ' rebuilds so the list follows the new filter.
                If Aplicacion.MostrarSeriesOcultas = True Then
                    Aplicacion.MostrarSeriesOcultas = False
                    Me.chOcultarSerie.Visible = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                    Me.chOcultarSerie.Visible = True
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

    Private Sub chOcultarSerie_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chOcultarSerie.MouseClick
        ' Saves the checkbox state for the selected series; with nothing selected, the box is
        ' forced back to unchecked and nothing is written.
        If Me.Tabla.SelectedItems.Count > 0 Then
            If chOcultarSerie.Checked Then
                chOcultarSerie.Checked = True
                EjecutaSQL("Update SeriesOrdenes set OcultarSerie='True' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            Else
                chOcultarSerie.Checked = False
                EjecutaSQL("Update SeriesOrdenes set OcultarSerie='False' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            End If
        Else
            chOcultarSerie.Checked = False
        End If

    End Sub
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        ' Reads the stored flag for the selected series; a missing row or no selection shows the
        ' box unchecked.
        If Me.Tabla.SelectedItems.Count > 0 Then
            Dim Data As DataSet
            Data = New DataSet
            ConsultaSQL("Select * from SeriesOrdenes Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", Data)
            If Data.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(Data.Tables(0).Rows(0).Item("OcultarSerie"), False, "dd/MM/yy") = True Then
                    Me.chOcultarSerie.Checked = True
                Else
                    Me.chOcultarSerie.Checked = False
                End If
            Else
                Me.chOcultarSerie.Checked = False
            End If
        Else
            Me.chOcultarSerie.Checked = False
        End If
    End Sub
End Class
