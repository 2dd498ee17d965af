' Maintains the delivery-note series letters stored in the SeriesAlbaranes table, along with
' per-series flags for hiding a series and for forcing a VAT type or a print design. GeneraTabla
' fills the list from the database and runs again after every add, delete or visibility toggle, so
' the list always reflects the table rather than local edits. Selecting a series loads its flags
' into the checkboxes and combos. Each later click or combo change writes straight back with an
' UPDATE, so there is no separate save step. The shared Aplicacion.MostrarSeriesOcultas setting
' decides both whether hidden series are listed and whether the hide checkbox is offered.
Imports GestionComercial.dsAplicacion
Public Class dlgSeriesAlbaranes
    Private Sub dlgSeriesAlbaranes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The hide checkbox appears only when hidden series are listed; with hidden series
        ' filtered out, a series that is already hidden could not be selected to clear its flag.
        If Aplicacion.MostrarSeriesOcultas = True Then
            chOcultarSerie.Visible = True
        Else
            chOcultarSerie.Visible = False
        End If
        ' GeneraTabla runs before the combos are bound, and the combos are filled only here, once
        ' per load.
        GeneraTabla()
        CargarIVA()
        CargaComboDiseños()
    End Sub
    Private Sub GeneraTabla()
        Dim Fila As DataRow
        Dim DS As New DataSet
        Dim Consulta As String
        ' Resets the form to its collapsed height, the same value chOcultarSerie_CheckedChanged
        ' uses when the hide flag is cleared.
        Me.Height = 237
        If Aplicacion.MostrarSeriesOcultas = True Then
            Consulta = ""
        Else
            ' isnull treats a NULL OcultarSerie as not hidden, so only rows with a non-zero flag
            ' are filtered out.
            Consulta = " AND isnull(OcultarSerie,0)=0"
        End If
        ' WHERE 1=1 lets the optional filter be appended with a leading AND whether or not the
        ' filter is empty.
        ConsultaSQL("SELECT Serie FROM SeriesAlbaranes WHERE 1=1 " & Consulta & " ORDER BY Serie", DS)
        Tabla.Items.Clear()
        If DS.Tables(0).Rows.Count > 0 Then
            For Each Fila In DS.Tables(0).Rows
                Tabla.Items.Add(ExtraeCampo(Fila(0), "", "dd/MM/yy"))
            Next
        End If
        ' Returns the letter dropdown to its first entry after each refresh, which also discards
        ' the letter chosen for the last add.
        cmbSerie.SelectedIndex = 0
    End Sub
    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Dim DsAux As DataSet
        ' A series must be a single character picked from the dropdown; text of any other length,
        ' or an entry that matches no item, is rejected before the database is touched.
        If cmbSerie.SelectedIndex() < 0 Or Len(cmbSerie.Text) <> 1 Then
            MsgBox("No se ha podido añadir, debe elegir una letra válida del desplegable", vbExclamation)
            SetFocus2(cmbSerie)
            Exit Sub
        End If
        DsAux = New DataSet
        ' Looks the letter up first so that a duplicate is reported to the user instead of being
        ' inserted; quotes are doubled to keep the SQL literal intact.
        ConsultaSQL("SELECT Serie FROM SeriesAlbaranes WHERE Serie='" & Replace(cmbSerie.Text, "'", "''") & "'", DsAux)
        If DsAux.Tables(0).Rows.Count > 0 Then
            MsgBox("No se ha podido añadir, la letra " & cmbSerie.Text & ", ya existe en la base de datos", vbExclamation)
            SetFocus2(cmbSerie)
            Exit Sub
        End If
        ' The value reaches GuardaDatos already quoted as a SQL literal, together with the table
        ' and column; the list is then rebuilt from the database.
        GuardaDatos("SeriesAlbaranes", "Serie", "'" & Replace(cmbSerie.Text, "'", "''") & "'")
        GeneraTabla()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Dim Respuesta As Object
        ' Only the first selected item is acted on.
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        Respuesta = MsgBox("Ha decidido eliminar la serie de pedidos '" & Tabla.SelectedItems(0).Text & "', ¿Desea continuar?", vbQuestion + vbYesNo + vbCritical)
        If Respuesta = MsgBoxResult.Yes Then
            Dim DsAux As New DataSet
            ' A series counts as in use when any Albaranes number starts with its letter; in that
            ' case the delete is refused and nothing is removed.
            ConsultaSQL("SELECT NAlbaran FROM Albaranes WHERE left(NAlbaran,1)='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", DsAux)
            If DsAux.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar la serie '" & Tabla.SelectedItems(0).Text & "' porque existe en algun pedido de esta serie.", vbInformation)
                Exit Sub
            End If
            ' Regenerating the list afterwards drops the removed letter from the display.
            EjecutaSQL("DELETE SeriesAlbaranes WHERE Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            GeneraTabla()
        End If
    End Sub

    Private Sub dlgSeriesAlbaranes_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F2
                ' A shortcut key only fires a button the user could click, so a hidden or disabled
                ' button stays inert.
                If btnAñadir.Visible = True And btnAñadir.Enabled = True Then
                    btnAñadir.PerformClick()
                End If
            Case Keys.F3
                If btnEliminar.Visible = True And btnEliminar.Enabled = True Then
                    btnEliminar.PerformClick()
                End If
            Case Keys.N And e.Control And e.Alt
                ' Flips the shared Aplicacion setting and the checkbox visibility together, then
                ' refreshes so that hidden series appear or vanish at once.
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
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim ds As Data.DataSet
        If Tabla.SelectedItems.Count > 0 Then
            ds = New DataSet
            ' Reads the whole row for the selected letter so the hide, VAT and design flags and
            ' their values can be shown together.
            ConsultaSQL("Select * from SeriesAlbaranes Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                ' Setting these Checked values raises the CheckedChanged handlers, which show or
                ' hide gbOculto, cbIVA and cbDiseño to match the stored flags.
                If ExtraeCampo(ds.Tables(0).Rows(0).Item("OcultarSerie"), False, "dd/MM/yy") = True Then
                    chOcultarSerie.Checked = True
                Else
                    chOcultarSerie.Checked = False
                End If
                If ExtraeCampo(ds.Tables(0).Rows(0).Item("ForzarIVA"), False, "dd/MM/yy") = True Then
                    ckIVA.Checked = True
                Else
                    ckIVA.Checked = False
                End If
                If ExtraeCampo(ds.Tables(0).Rows(0).Item("ForzarDiseno"), False, "dd/MM/yy") = True Then
                    ckDiseño.Checked = True
                Else
                    ckDiseño.Checked = False
                End If
                ' Assigning SelectedValue can raise the combos' SelectedIndexChanged handlers,
                ' which write the value back to the row while the matching force checkbox is
                ' checked.
                cbDiseño.SelectedValue = ExtraeCampo(ds.Tables(0).Rows(0).Item("NDiseño"), 0, "dd/MM/yy")
                cbIVA.SelectedValue = ExtraeCampo(ds.Tables(0).Rows(0).Item("NIVA"), 0, "dd/MM/yy")
            Else
                chOcultarSerie.Checked = False
            End If
        Else
            chOcultarSerie.Checked = False
        End If
    End Sub

    Private Sub chOcultarSerie_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chOcultarSerie.MouseClick
        ' By the time MouseClick runs, the checkbox has already toggled, so Checked holds the new
        ' state to store; with no series selected, the tick is undone and nothing is written.
        If Tabla.SelectedItems.Count > 0 Then
            If chOcultarSerie.Checked = True Then
                chOcultarSerie.Checked = True
                ' The flag is saved at once, but the list is not regenerated, so a newly hidden
                ' series stays listed until the next refresh.
                EjecutaSQL("Update SeriesAlbaranes set OcultarSerie='True' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            Else
                chOcultarSerie.Checked = False
                EjecutaSQL("Update SeriesAlbaranes set OcultarSerie='False' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            End If
        Else
            chOcultarSerie.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' The space bar toggles a checkbox without raising MouseClick. The toggle happens before
    ''' KeyUp is raised, so Checked already holds the new state here.
    ''' </summary>
    Private Sub Casillas_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chOcultarSerie.KeyUp, ckIVA.KeyUp, ckDiseño.KeyUp
        If e.KeyCode <> Keys.Space Then Exit Sub
        ' The mouse handlers never read their event argument, so passing Nothing routes a keyboard
        ' toggle through the same save logic.
        If sender Is chOcultarSerie Then
            chOcultarSerie_MouseClick(sender, Nothing)
        ElseIf sender Is ckIVA Then
            ckIVA_MouseClick(sender, Nothing)
        ElseIf sender Is ckDiseño Then
            ckDiseño_MouseClick(sender, Nothing)
        End If
    End Sub

    Private Sub ckIVA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckIVA.CheckedChanged
        ' Keeps the VAT combo visible only while the force option is on.
        cbIVA.Visible = ckIVA.Checked
    End Sub

    Private Sub ckIVA_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ckIVA.MouseClick
        If Tabla.SelectedItems.Count > 0 Then
            ' Turning the option on saves the flag and the currently shown VAT type together;
            ' turning it off clears only the flag and leaves NIVA as it was.
            If ckIVA.Checked = True Then
                EjecutaSQL("Update SeriesAlbaranes set ForzarIVA='True' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
                EjecutaSQL("Update SeriesAlbaranes set NIVA='" & Replace(cbIVA.SelectedValue & "", "'", "''") & "' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            Else
                EjecutaSQL("Update SeriesAlbaranes set ForzarIVA='False' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub cbIVA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIVA.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            ' Saves only while forcing is enabled; with the option off, changing the combo is not
            ' stored.
            If ckIVA.Checked = True Then
                EjecutaSQL("Update SeriesAlbaranes set NIVA='" & Replace(cbIVA.SelectedValue & "", "'", "''") & "' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub ckDiseño_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckDiseño.CheckedChanged
        cbDiseño.Visible = ckDiseño.Checked
    End Sub

    Private Sub ckDiseño_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ckDiseño.MouseClick
        If Tabla.SelectedItems.Count > 0 Then
            ' Follows the VAT pattern: enabling saves the flag together with the design shown in
            ' cbDiseño, and disabling clears only the flag.
            If ckDiseño.Checked = True Then
                EjecutaSQL("Update SeriesAlbaranes set ForzarDiseno='True' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
                EjecutaSQL("Update SeriesAlbaranes set nDiseño='" & Replace(cbDiseño.SelectedValue & "", "'", "''") & "' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            Else
                EjecutaSQL("Update SeriesAlbaranes set ForzarDiseno='False' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub cbDiseño_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDiseño.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            ' The design is written only while forcing is on.
            If ckDiseño.Checked = True Then
                EjecutaSQL("Update SeriesAlbaranes set nDiseño='" & Replace(cbDiseño.SelectedValue & "", "'", "''") & "' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub CargarIVA()
        ' This local table hides the form's Tabla list inside this method; its column aliases
        ' match the combo's display and value members set below.
        Dim Tabla As New IvaDataTable
        ' Sorting by Predefinido descending puts the predefined rows first, with NIVA breaking
        ' ties.
        ConsultaSQL("SELECT Nombre as NombreTipoIva,NIVA as NTipoIva FROM TiposIVA ORDER BY Predefinido DESC, NIVA", Tabla, -1)
        cbIVA.DataSource = Tabla
        cbIVA.DisplayMember = "NombreTipoIva"
        cbIVA.ValueMember = "NTipoIva"
        ' Posicionamos en el % de IVA predefinido
        If cbIVA.Items.Count > 0 Then cbIVA.SelectedIndex = 0
    End Sub

    Private Sub CargaComboDiseños()
        Dim ds As DataSet
        Dim Fila As DataRow
        ds = New DataSet
        ' Clears leftover items before binding; if the query returns no rows, the combo stays
        ' empty and unbound.
        cbDiseño.Items.Clear()
        ConsultaSQL("SELECT NDiseño,Nombre FROM DiseñosImpresiones", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            cbDiseño.DataSource = ds.Tables(0)
            cbDiseño.DisplayMember = "Nombre"
            cbDiseño.ValueMember = "NDiseño"
            If cbDiseño.Items.Count > 0 Then cbDiseño.SelectedIndex = 0
        End If
    End Sub

    Private Sub chOcultarSerie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chOcultarSerie.CheckedChanged
        ' Expands the form to make room for gbOculto while the series is marked hidden, and
        ' collapses back to the height GeneraTabla uses otherwise.
        If chOcultarSerie.Checked = True Then
            gbOculto.Visible = True
            Me.Height = 363
        Else
            gbOculto.Visible = False
            Me.Height = 237
        End If
    End Sub
End Class
