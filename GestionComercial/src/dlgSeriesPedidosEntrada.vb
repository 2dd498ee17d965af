''' <summary>
''' Keeps the list of single-letter series for incoming orders stored in SeriesPedidosEntrada. It
''' loads them into the list Tabla, adds a letter chosen in cmbSerie, and deletes a letter only when
''' no order number in PedidosEntrada starts with it. GeneraTabla is the one refill path: it runs
''' after load, after each add or delete, and after each change of the shared
''' Aplicacion.MostrarSeriesOcultas setting. That setting decides whether hidden series are listed
''' and whether the chOcultarSerie box is shown. Selecting a row reads the hidden flag into the box,
''' and clicking or space-toggling the box writes the flag back for the selected row.
''' </summary>
Public Class dlgSeriesPedidosEntrada

    Private Sub dlgSeriesPedidosEntrada_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The box is shown only while hidden series are listed, so a series can be hidden only in
        ' the mode where it stays visible afterwards.
        If Aplicacion.MostrarSeriesOcultas Then
            chOcultarSerie.Visible = True
        Else
            chOcultarSerie.Visible = False
        End If
        GeneraTabla()
    End Sub

    Private Sub GeneraTabla()
        Dim Tablas As New DataSet
        Dim FiltroSerie As String

        ' WHERE 1=1 keeps the query valid when the filter is empty; otherwise a null OcultarSerie
        ' counts as not hidden through isnull(...,0).
        If Aplicacion.MostrarSeriesOcultas Then
            FiltroSerie = ""
        Else
            FiltroSerie = " AND isnull(OcultarSerie,0)=0"
        End If

        ConsultaSQL("SELECT Serie FROM SeriesPedidosEntrada WHERE 1=1 " & FiltroSerie & " ORDER BY Serie", Tablas)
        Tabla.Items.Clear()
        If Tablas.Tables(0).Rows.Count > 0 Then
            For Each R As DataRow In Tablas.Tables(0).Rows
                ' Only the Serie column goes into each item, and that text is the key every other
                ' handler uses in its SQL.
                Tabla.Items.Add(ExtraeCampo(R(0), "", "dd/MM/yy"))
            Next
        End If
        cmbSerie.SelectedIndex = 0
    End Sub

    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Dim Tablas As DataSet
        ' A series must be exactly one character, and the combo must have a selection, so typed
        ' text of another length is rejected.
        If cmbSerie.SelectedIndex < 0 Or (Len(cmbSerie.Text) <> 1) Then
            MsgBox("No se ha podido añadir, debe elegir una letra válida del desplegable", 48)
            SetFocus2(cmbSerie)
        Else
            Tablas = New DataSet
            ' Duplicates are checked before saving; single quotes are doubled so the letter fits
            ' inside the SQL string literal.
            ConsultaSQL("SELECT Serie FROM SeriesPedidosEntrada WHERE Serie='" & Replace(cmbSerie.Text, "'", "''") & "'", Tablas)
            If Tablas.Tables(0).Rows.Count > 0 Then
                MsgBox("No se ha podido añadir, la letra " & cmbSerie.Text & ", ya existe en la base de datos", 48)
                SetFocus2(cmbSerie)
            Else
                ' The value is passed already quoted as an SQL literal.
                GuardaDatos("SeriesPedidosEntrada", "Serie", "'" & Replace(cmbSerie.Text, "'", "''") & "'")
                GeneraTabla()
            End If
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Dim Tablas As DataSet
        If Tabla.SelectedItems.Count <= 0 Then
            Exit Sub
        End If
        Dim Respuesta = MsgBox("Ha decidido eliminar la serie de pedidos '" & Tabla.SelectedItems(0).Text & "', ¿Desea continuar?", vbQuestion + vbYesNo)
        If Respuesta = vbYes Then
            Tablas = New DataSet
            ' A series counts as in use when the first character of any order number matches it,
            ' so series A cannot be deleted while an order numbered A... exists.
            ConsultaSQL("SELECT NPedido FROM PedidosEntrada WHERE left(NPedido,1)='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", Tablas)
            If Tablas.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar la serie '" & Tabla.SelectedItems(0).Text & "' porque existe en algun pedido de esta serie.", MsgBoxStyle.Information)
                Exit Sub
            Else
                ' The list is rebuilt right after the delete so the removed letter disappears.
                EjecutaSQL("DELETE SeriesPedidosEntrada WHERE Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
                GeneraTabla()
            End If
        End If
    End Sub

    Private Sub dlgSeriesPedidosEntrada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim QueTecla As Keys
        QueTecla = e.KeyCode

        Select Case QueTecla
            Case Keys.Escape
                Me.Close()
            Case Keys.F2
                If btnAñadir.Visible And btnAñadir.Enabled Then
                    btnAñadir.PerformClick()
                End If
            Case Keys.F3
                If btnEliminar.Visible And btnEliminar.Enabled Then
                    btnEliminar.PerformClick()
                End If
            ' Pressing N together with Control and Alt flips the shared show-hidden setting and
            ' the box visibility. The list is then rebuilt so hidden series appear or vanish at
            ' once.
            Case Keys.N And e.Control = True And e.Alt = True
                If Aplicacion.MostrarSeriesOcultas Then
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
    ''' By the time MouseClick fires, the box has already toggled, so Checked holds the state to
    ''' save. A toggle from the keyboard is saved through chOcultarSerie_KeyUp.
    ''' </summary>
    Private Sub chOcultarSerie_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles chOcultarSerie.MouseClick

        ' With no selected row nothing is saved and the box goes back to unchecked.
        If Tabla.SelectedItems.Count > 0 Then
            If chOcultarSerie.Checked = True Then
                chOcultarSerie.Checked = True
                ' The flag is stored as the string 'True' or 'False' for the selected series.
                EjecutaSQL("Update SeriesPedidosEntrada set OcultarSerie='True' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            Else
                chOcultarSerie.Checked = False
                EjecutaSQL("Update SeriesPedidosEntrada set OcultarSerie='False' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            End If

        Else
            chOcultarSerie.Checked = False
        End If
    End Sub

    Private Sub Tabla_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            Dim Tablas As New DataSet
            ConsultaSQL("Select * from SeriesPedidosEntrada Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", Tablas)
            If Tablas.Tables(0).Rows.Count > 0 Then
                ' The default False passed to ExtraeCampo leaves the box unchecked unless the
                ' stored flag compares equal to True.
                If ExtraeCampo(Tablas.Tables(0).Rows(0).Item("OcultarSerie"), False, "dd/MM/yy") = True Then
                    chOcultarSerie.Checked = True
                Else
                    chOcultarSerie.Checked = False
                End If
            Else
                ' An empty result, for example a series deleted since the list was built, also
                ' shows the box unchecked.
                chOcultarSerie.Checked = False
            End If
        Else
            chOcultarSerie.Checked = False
        End If
    End Sub
End Class
