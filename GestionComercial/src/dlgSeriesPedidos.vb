''' <summary>
''' Dialog for maintaining the single-letter order series stored in SeriesPedidos, and for setting
''' each series' hidden, mobile-terminal default, forced VAT rate and forced print design flags.
''' Loading fills the series list and the VAT rate and design combos. Selecting a series in Tabla
''' copies its stored flags into the check boxes. Each user click or space-bar toggle writes that
''' box straight back to the row with its own UPDATE, so there is no separate save step. The shared
''' Aplicacion.MostrarSeriesOcultas flag decides whether hidden series are listed, and Ctrl+Alt+N
''' flips it while the dialog is open.
''' </summary>
Public Class dlgSeriesPedidos

    Private Sub dlgSeriesPedidos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The hide check box is only offered while hidden series are being listed, since a hidden
        ' series cannot be selected otherwise.
        If Aplicacion.MostrarSeriesOcultas = True Then
            chOcultarSerie.Visible = True
        Else
            chOcultarSerie.Visible = False
        End If
        GeneraTabla()
        CargarIVA()
        CargaComboDiseños()
    End Sub

    Private Sub GeneraTabla()

        Dim DS As New DataSet
        Dim Fila As DataRow
        Dim sql As String

        ' The list is rebuilt with the compact height, which is the same value
        ' chOcultarSerie_CheckedChanged uses when the hidden-series group box is collapsed.
        Me.Height = 237
        ' With the flag off, rows whose OcultarSerie is NULL count as 0 through isnull and stay
        ' listed. Rows where it is 1 are filtered out.
        If Aplicacion.MostrarSeriesOcultas = True Then
            sql = ""
        Else
            sql = " AND isnull(OcultarSerie,0)=0"
        End If


        ' WHERE 1=1 lets the optional filter start with AND whether or not it is present.
        ConsultaSQL("SELECT Serie FROM SeriesPedidos WHERE 1=1 " & sql & " ORDER BY Serie", DS)
        ' Clearing first keeps repeated calls after an add, delete or toggle from duplicating
        ' entries.
        Tabla.Items.Clear()
        If DS.Tables(0).Rows.Count > 0 Then
            For Each Fila In DS.Tables(0).Rows
                Tabla.Items.Add(ExtraeCampo(Fila(0), "", "dd/MM/yy"))
            Next
        End If
        cmbSerie.SelectedIndex = 0
    End Sub

    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        ' Only a letter picked from the combo is accepted. A typed value such as "AB" fails the
        ' length test, and nothing selected gives index -1.
        If cmbSerie.SelectedIndex < 0 Or Len(cmbSerie.Text) <> 1 Then
            MsgBox("No se ha podido añadir, debe elegir una letra válida del desplegable", MsgBoxStyle.Exclamation)
            SetFocus2(cmbSerie)
            Exit Sub
        Else
            Dim DS As New DataSet
            Dim Fila As DataRow

            ' Duplicate check against the table before inserting, so the same letter cannot be
            ' stored twice.
            ConsultaSQL("SELECT Serie FROM SeriesPedidos WHERE Serie='" & cmbSerie.Text & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                MsgBox("No se ha podido añadir, la letra " & cmbSerie.Text & ", ya existe en la base de datos", MsgBoxStyle.Exclamation)
                SetFocus2(cmbSerie)
                Exit Sub
            Else
                ' The value is handed over already wrapped in quotes as a SQL string literal.
                GuardaDatos("SeriesPedidos", "Serie", "'" & cmbSerie.Text & "'")
            End If
        End If

        ' Reached only after a successful insert, because both rejection branches exit first.
        GeneraTabla()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Dim resp

        If Tabla.SelectedItems.Count > 0 Then
            resp = MsgBox("Ha decidido eliminar la serie de pedidos '" & Tabla.SelectedItems(0).Text & "', ¿Desea continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If resp = MsgBoxResult.Yes Then
                Dim DS As New DataSet
                Dim Fila As DataRow
                ' An order belongs to a series when its number starts with the series letter. For
                ' example, NPedido "B00042" blocks deleting series B.
                ConsultaSQL("SELECT NPedido FROM Pedidos WHERE left(NPedido,1)='" & Tabla.SelectedItems(0).Text & "'", DS)
                If DS.Tables(0).Rows.Count > 0 Then
                    MsgBox("No se puede eliminar la serie '" & Tabla.SelectedItems(0).Text & "' porque existe en algun pedido de esta serie.", MsgBoxStyle.Information)
                    Exit Sub
                Else
                    EjecutaSQL("DELETE SeriesPedidos WHERE Serie='" & Tabla.SelectedItems(0).Text & "'", True, Nothing, Nothing)
                End If
                ' The refresh runs only after an actual delete, since the in-use branch exits
                ' before it.
                GeneraTabla()
            End If
        End If
    End Sub

    Private Sub dlgSeriesPedidos_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F2
                If btnAñadir.Visible And btnAñadir.Enabled Then btnAñadir.PerformClick()
            Case Keys.F3
                If btnEliminar.Visible And btnEliminar.Enabled Then btnEliminar.PerformClick()
            ' With Booleans converted to -1 or 0, this case value equals Keys.N only while Ctrl
            ' and Alt are both held. If either is missing, it collapses to zero and plain N does
            ' nothing.
            Case Keys.N And e.Control And e.Alt
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                    chOcultarSerie.Visible = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                    chOcultarSerie.Visible = True
                End If
                ' Reloading applies or removes the OcultarSerie filter right away under the new
                ' setting.
                GeneraTabla()
        End Select
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    Private Sub Casillas_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chOcultarSerie.KeyUp, chPredefinidaTerminalesMoviles.KeyUp, ckIVA.KeyUp, ckDiseño.KeyUp
        ' The space key toggles a box without a mouse click, so the same save runs here.
        If e.KeyCode <> Keys.Space Then Exit Sub
        ' Nothing is passed for the mouse arguments, which is acceptable because none of the click
        ' handlers read e.
        If sender Is chOcultarSerie Then chOcultarSerie_MouseClick(sender, Nothing)
        If sender Is chPredefinidaTerminalesMoviles Then chPredefinidaTerminalesMoviles_MouseClick(sender, Nothing)
        If sender Is ckIVA Then ckIVA_MouseClick(sender, Nothing)
        If sender Is ckDiseño Then ckDiseño_MouseClick(sender, Nothing)
    End Sub

    Private Sub chOcultarSerie_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chOcultarSerie.MouseClick
        ' The box always mirrors the stored value of the selected series. With no selection, the
        ' click is undone rather than stored anywhere.
        If Tabla.SelectedItems.Count > 0 Then
            If chOcultarSerie.Checked = True Then
                chOcultarSerie.Checked = True
                ' The flag is written as the string 'True' or 'False', and the database converts
                ' it to the column's type.
                EjecutaSQL("Update SeriesPedidos set OcultarSerie='True' Where Serie='" & Tabla.SelectedItems.Item(0).Text & "'", True, Nothing, Nothing)
            Else
                chOcultarSerie.Checked = False
                EjecutaSQL("Update SeriesPedidos set OcultarSerie='False' Where Serie='" & Tabla.SelectedItems.Item(0).Text & "'", True, Nothing, Nothing)
            End If
        Else
            chOcultarSerie.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Setting Checked in code fires CheckedChanged, so visibility and height follow, but it does
    ''' not fire MouseClick. Loading a series therefore never writes its flags back.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim DS As New DataSet

        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("Select * from SeriesPedidos Where Serie='" & Tabla.SelectedItems.Item(0).Text & "'", DS)
            If DS.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(DS.Tables(0).Rows(0)("OcultarSerie"), False, "dd/MM/yy") = True Then
                    chOcultarSerie.Checked = True
                Else
                    chOcultarSerie.Checked = False
                End If
                If ExtraeCampo(DS.Tables(0).Rows(0)("PredefinidaTerminalesMoviles"), False, "dd/MM/yy") = True Then
                    chPredefinidaTerminalesMoviles.Checked = True
                Else
                    chPredefinidaTerminalesMoviles.Checked = False
                End If

                If ExtraeCampo(DS.Tables(0).Rows(0)("ForzarIVA"), False, "dd/MM/yy") = True Then
                    ckIVA.Checked = True
                Else
                    ckIVA.Checked = False
                End If
                If ExtraeCampo(DS.Tables(0).Rows(0)("ForzarDiseno"), False, "dd/MM/yy") = True Then
                    ckDiseño.Checked = True
                Else
                    ckDiseño.Checked = False
                End If

                ' Assigning the combos fires their SelectedIndexChanged handlers. Because the
                ' force boxes were set just above, a forced series writes back the value just
                ' read, and an unforced one writes nothing.
                cbDiseño.SelectedValue = ExtraeCampo(DS.Tables(0).Rows(0)("NDiseño"), 0, "dd/MM/yy")
                cbIVA.SelectedValue = ExtraeCampo(DS.Tables(0).Rows(0)("NIVA"), 0, "dd/MM/yy")
            Else
                ' When the selected letter has no row, the hide and terminal boxes are cleared.
                chOcultarSerie.Checked = False
                chPredefinidaTerminalesMoviles.Checked = False
            End If
        Else
            chOcultarSerie.Checked = False
            chPredefinidaTerminalesMoviles.Checked = False

        End If
    End Sub

    Private Sub chPredefinidaTerminalesMoviles_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chPredefinidaTerminalesMoviles.MouseClick
        If Tabla.SelectedItems.Count > 0 Then
            If chPredefinidaTerminalesMoviles.Checked = True Then
                chPredefinidaTerminalesMoviles.Checked = True
                EjecutaSQL("Update SeriesPedidos set PredefinidaTerminalesMoviles='True' Where Serie='" & Tabla.SelectedItems.Item(0).Text & "'", True, Nothing, Nothing)
            Else
                chPredefinidaTerminalesMoviles.Checked = False
                EjecutaSQL("Update SeriesPedidos set PredefinidaTerminalesMoviles='False' Where Serie='" & Tabla.SelectedItems.Item(0).Text & "'", True, Nothing, Nothing)
            End If
        Else
            chPredefinidaTerminalesMoviles.Checked = False
        End If
    End Sub

#Region "Personalización de series"

    Private Sub ckIVA_CheckedChanged(sender As Object, e As System.EventArgs) Handles ckIVA.CheckedChanged
        ' The rate combo is shown only while a rate is being forced.
        cbIVA.Visible = ckIVA.Checked
    End Sub

    ''' <summary>
    ''' Checking stores both the flag and the rate currently shown in cbIVA, so a forced series
    ''' always has a rate number saved. Unchecking clears only the flag and leaves NIVA as it was.
    ''' </summary>
    Private Sub ckIVA_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ckIVA.MouseClick
        If Tabla.SelectedItems.Count > 0 Then
            If ckIVA.Checked = True Then
                EjecutaSQL("Update SeriesPedidos set ForzarIVA='True' Where Serie='" & Tabla.SelectedItems.Item(0).Text & "'", True, Nothing, Nothing)
                EjecutaSQL("Update SeriesPedidos set NIVA='" & cbIVA.SelectedValue & "' Where Serie='" & Tabla.SelectedItems.Item(0).Text & "'", True, Nothing, Nothing)
            Else
                EjecutaSQL("Update SeriesPedidos set ForzarIVA='False' Where Serie='" & Tabla.SelectedItems.Item(0).Text & "'", True, Nothing, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rate changes are saved only while a series is selected and forcing is on. During the initial
    ''' binding nothing is selected, so nothing is written.
    ''' </summary>
    Private Sub cbIVA_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbIVA.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            If ckIVA.Checked = True Then
                EjecutaSQL("Update SeriesPedidos set NIVA='" & cbIVA.SelectedValue & "' Where Serie='" & Tabla.SelectedItems.Item(0).Text & "'", True, Nothing, Nothing)
            End If
        End If
    End Sub

    Private Sub ckDiseño_CheckedChanged(sender As Object, e As System.EventArgs) Handles ckDiseño.CheckedChanged
        ' The design combo is shown only while a design is being forced.
        cbDiseño.Visible = ckDiseño.Checked
    End Sub

    ''' <summary>
    ''' Mirrors ckIVA_MouseClick. Checking saves the flag with the design currently shown, and
    ''' unchecking clears only the flag.
    ''' </summary>
    Private Sub ckDiseño_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ckDiseño.MouseClick
        If Tabla.SelectedItems.Count > 0 Then
            If ckDiseño.Checked = True Then
                EjecutaSQL("Update SeriesPedidos set ForzarDiseno='True' Where Serie='" & Tabla.SelectedItems.Item(0).Text & "'", True, Nothing, Nothing)
                EjecutaSQL("Update SeriesPedidos set nDiseño='" & cbDiseño.SelectedValue & "' Where Serie='" & Tabla.SelectedItems.Item(0).Text & "'", True, Nothing, Nothing)
            Else
                EjecutaSQL("Update SeriesPedidos set ForzarDiseno='False' Where Serie='" & Tabla.SelectedItems.Item(0).Text & "'", True, Nothing, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Design changes are saved only while a series is selected and its design is forced.
    ''' </summary>
    Private Sub cbDiseño_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cbDiseño.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            If ckDiseño.Checked Then
                EjecutaSQL("Update SeriesPedidos set nDiseño='" & cbDiseño.SelectedValue & "' Where Serie='" & Tabla.SelectedItems.Item(0).Text & "'", True, Nothing, Nothing)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Predefinido DESC puts the default rate first, so index 0 selects it. The aliases match the
    ''' display and value member names bound below.
    ''' </summary>
    Private Sub CargarIVA()
        Dim Iva As New dsAplicacion.IvaDataTable

        ConsultaSQL(
        "SELECT Nombre as NombreTipoIva,NIVA as NTipoIva FROM TiposIVA ORDER BY Predefinido DESC, NIVA", Iva, -1)

        cbIVA.DataSource = Iva
        cbIVA.DisplayMember = "NombreTipoIva"
        cbIVA.ValueMember = "NTipoIva"
        If cbIVA.Items.Count > 0 Then cbIVA.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' When DiseñosImpresiones has no rows, the combo is left unbound, and forcing a design then
    ''' stores whatever SelectedValue holds.
    ''' </summary>
    Private Sub CargaComboDiseños()
        Dim DS As New DataSet

        cbDiseño.Items.Clear()
        ConsultaSQL("SELECT NDiseño,Nombre FROM DiseñosImpresiones", DS)

        If DS.Tables(0).Rows.Count > 0 Then
            cbDiseño.DataSource = DS.Tables(0)
            cbDiseño.DisplayMember = "Nombre"
            cbDiseño.ValueMember = "NDiseño"

            If cbDiseño.Items.Count > 0 Then cbDiseño.SelectedIndex = 0

        End If

    End Sub

#End Region

    ''' <summary>
    ''' The larger height reveals the gbOculto group box below the list, and the compact height
    ''' hides it again.
    ''' </summary>
    Private Sub chOcultarSerie_CheckedChanged(sender As Object, e As EventArgs) Handles chOcultarSerie.CheckedChanged
        If chOcultarSerie.Checked Then
            gbOculto.Visible = True
            Me.Height = 363
        Else
            gbOculto.Visible = False
            Me.Height = 237
        End If
    End Sub

End Class
