''' <summary>
''' Manages the series letters for received invoices, kept in the SeriesFacturasEntrada table.
''' GeneraTabla reloads the list after every add, delete or change of hidden-series mode. The shared
''' flag aplicacion.MostrarSeriesOcultas decides two things: whether hidden series are listed and
''' whether the hide checkbox is shown. Selecting a row loads that series' OcultarSerie value into
''' the checkbox. Clicking the checkbox, or pressing space on it, writes the value back for the
''' selected series. A series cannot be deleted while any received invoice number starts with its
''' letter.
''' </summary>
Public Class dlgSeriesFacturasRecibidas

    Private Sub dlgSeriesFacturasRecibidas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If aplicacion.MostrarSeriesOcultas = True Then
            chOcultarSerie.Visible = True
        Else
            chOcultarSerie.Visible = False
        End If
        GeneraTabla()
    End Sub

    Private Sub GeneraTabla()
        Dim DsDatos As New DataSet
        Dim Filtro As String
        Dim Ocultas As Boolean = aplicacion.MostrarSeriesOcultas

        ' Hidden-series mode lists every row. Otherwise only rows whose OcultarSerie is null or 0
        ' are kept, because isnull turns a null into 0.
        If Ocultas = True Then
            Filtro = ""
        Else
            Filtro = " AND isnull(OcultarSerie,0)=0"
        End If

        ' The constant 1=1 condition lets the optional filter start with AND whether or not it is
        ' present.
        ConsultaSQL("SELECT Serie FROM SeriesFacturasEntrada WHERE 1=1 " & Filtro & " ORDER BY Serie", DsDatos)
        Tabla.Items.Clear()
        If DsDatos.Tables(0).Rows.Count > 0 Then
            For Each DsRow As DataRow In DsDatos.Tables(0).Rows
                Tabla.Items.Add(ExtraeCampo(DsRow.Item(0), "", "dd/MM/yy"))
            Next
        End If
        ' The letter picker goes back to its first entry after every reload, including after an
        ' add.
        cmbSerie.SelectedIndex = 0

    End Sub

    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Dim DsDatos As DataSet
        ' Only a selected, single-character entry passes. An empty text or a two-letter text such
        ' as "AB" is rejected.
        If cmbSerie.SelectedIndex < 0 Or Len(cmbSerie.Text) <> 1 Then
            MsgBox("No se ha podido añadir, debe elegir una letra válida del desplegable", MsgBoxStyle.Exclamation)
            SetFocus2(cmbSerie)
        Else
            DsDatos = New DataSet
            ' A duplicate check runs before the insert, so the same letter cannot be added twice.
            ConsultaSQL("SELECT Serie FROM SeriesFacturasEntrada WHERE Serie='" & Replace(cmbSerie.Text, "'", "''") & "'", DsDatos)
            If DsDatos.Tables(0).Rows.Count > 0 Then
                MsgBox("No se ha podido añadir, la letra " & cmbSerie.Text & ", ya existe en la base de datos", MsgBoxStyle.Exclamation)
                SetFocus2(cmbSerie)
            Else
                GuardaDatos("SeriesFacturasEntrada", "Serie", "'" & Replace(cmbSerie.Text, "'", "''") & "'")
                GeneraTabla()
            End If
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Dim Respuesta As Object
        Dim DsDatos As DataSet
        If Tabla.SelectedItems.Count <= 0 Then Exit Sub

        Respuesta = MsgBox("Ha decidido eliminar la serie de facturas '" & Tabla.SelectedItems.Item(0).Text & "', ¿Desea continuar?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
        If Respuesta = MsgBoxResult.Yes Then
            DsDatos = New DataSet
            ' A series counts as in use when the first character of any NFactura equals it. For
            ' example, series "A" is blocked while an invoice "A0012" exists.
            ConsultaSQL("SELECT NFactura FROM FacturasEntrada WHERE left(NFactura,1)='" & Replace(Tabla.SelectedItems.Item(0).Text, "'", "''") & "'", DsDatos)
            If DsDatos.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar la serie '" & Tabla.SelectedItems.Item(0).Text & "' porque existe en alguna factura de proveedor o de gastos", MsgBoxStyle.Information)
            Else
                EjecutaSQL("DELETE SeriesFacturasEntrada WHERE Serie='" & Replace(Tabla.SelectedItems.Item(0).Text, "'", "''") & "'", True, Nothing, Nothing)
                GeneraTabla()
            End If
        End If
    End Sub

    Private Sub dlgSeriesFacturasRecibidas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F2
                ' F2 and F3 press the buttons only when those buttons are visible and enabled.
                If btnAñadir.Visible And btnAñadir.Enabled Then btnAñadir.PerformClick()
            Case Keys.F3
                If btnEliminar.Visible And btnEliminar.Enabled Then btnEliminar.PerformClick()
            ' With Ctrl and Alt both held, each True converts to -1, so the And expression stays
            ' Keys.N and the case matches N. If either key is released, the value drops to zero
            ' and N alone does not match.
            Case (Keys.N And e.Control And e.Alt) 'CTRL + ALT + N SIRVE PARA MOSTRAR NUMEROS DE SERIE OCULTOS
                If aplicacion.MostrarSeriesOcultas = True Then
                    aplicacion.MostrarSeriesOcultas = False
                    chOcultarSerie.Visible = False
                Else
                    aplicacion.MostrarSeriesOcultas = True
                    chOcultarSerie.Visible = True
                End If
                ' The reload applies the new mode, showing or dropping hidden rows.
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
    ''' By the time this handler runs, the box has already toggled, so its current state is what
    ''' gets saved. With no row selected, the box is forced back to unchecked and nothing is
    ''' written.
    ''' </summary>
    Private Sub chOcultarSerie_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chOcultarSerie.MouseClick
        If Tabla.SelectedItems.Count > 0 Then
            If chOcultarSerie.Checked = True Then
                chOcultarSerie.Checked = True
                ' The flag is written as the text 'True' or 'False' for the first selected series.
                EjecutaSQL("Update SeriesFacturasEntrada set OcultarSerie='True' Where Serie='" & Replace(Tabla.SelectedItems.Item(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            Else
                chOcultarSerie.Checked = False
                EjecutaSQL("Update SeriesFacturasEntrada set OcultarSerie='False' Where Serie='" & Replace(Tabla.SelectedItems.Item(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            End If
        Else
            chOcultarSerie.Checked = False
        End If
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim DsDatos As DataSet

        If Tabla.SelectedItems.Count > 0 Then
            DsDatos = New DataSet
            ConsultaSQL("Select * from SeriesFacturasEntrada Where Serie='" & Replace(Tabla.SelectedItems.Item(0).Text, "'", "''") & "'", DsDatos)

            If DsDatos.Tables(0).Rows.Count > 0 Then
                ' A null OcultarSerie falls back to False, so the box stays unchecked for series
                ' that were never marked.
                If ExtraeCampo(DsDatos.Tables(0).Rows(0).Item("OcultarSerie"), False, "dd/MM/yy") = True Then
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
