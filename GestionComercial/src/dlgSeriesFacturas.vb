' Maintains the SeriesFacturas table, where each invoice series is a single letter, through a
' list, an add/delete pair and per-series option boxes. The list Tabla is rebuilt by GeneraTabla
' after every add or delete. Its selected item is the key every later UPDATE targets, so option
' changes apply only while a series is selected. Tabla_SelectedIndexChanged loads the stored flags
' into the boxes, and the click and change handlers write each change to the database at once,
' with no separate save step. The app-wide MostrarSeriesOcultas flag decides whether hidden series
' are listed and whether their box is shown.
Imports System.Windows.Forms
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Data.SqlClient

Public Class dlgSeriesFacturas

    ''' <summary>
    ''' Loading the list before the IVA and design combos means the combos start empty until
    ''' CargarIVA and CargaComboDiseños fill them.
    ''' </summary>
    Private Sub dlgSeriesFacturas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ModuloComun.Aplicacion.MostrarSeriesOcultas = True Then
            chOcultarSerie.Visible = True
        Else
            chOcultarSerie.Visible = False
        End If
        GeneraTabla()
        CargarIVA()
        CargaComboDiseños()
    End Sub

    Private Sub GeneraTabla()
        Dim DATOS As New DataSet
        ' 237 is the collapsed height; chOcultarSerie_CheckedChanged switches between this and 363
        ' when the hidden-series group is shown.
        Me.Height = 237
        Dim Padd As String
        ' When hidden series are not being shown, isnull treats a null OcultarSerie as 0, so
        ' series never flagged still appear.
        If ModuloComun.Aplicacion.MostrarSeriesOcultas = True Then
            Padd = ""
        Else
            Padd = " AND isnull(OcultarSerie,0)=0"
        End If
        ' WHERE 1=1 lets the optional filter be appended with a leading AND whether or not it is
        ' empty.
        Call ModuloComun.ConsultaSQL("SELECT Serie FROM SeriesFacturas WHERE 1=1 " & Padd & " ORDER BY Serie", DATOS)
        Dim Fila As DataRow
        Tabla.Items.Clear()
        If DATOS.Tables(0).Rows.Count > 0 Then
            For Each Fila In DATOS.Tables(0).Rows
                Tabla.Items.Add(ExtraeCampo(Fila.Item(0)))
            Next Fila
        End If
        ' Resets the add combo to its first letter after each rebuild.
        cmbSerie.SelectedIndex = 0

    End Sub

    Private Sub btnAñadir_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Dim DATOS As DataSet
        ' A series must be exactly one character; the delete check relies on this by matching only
        ' the first character of invoice numbers.
        If cmbSerie.SelectedIndex < 0 Or Len(cmbSerie.Text) <> 1 Then
            MsgBox("No se ha podido añadir, debe elegir una letra válida del desplegable", MsgBoxStyle.Exclamation)
            SetFocus2(cmbSerie)
            Exit Sub
        Else
            DATOS = New DataSet
            ' A series letter that already has a row is rejected before any insert, so the table
            ' holds each letter at most once.
            Call ModuloComun.ConsultaSQL("SELECT Serie FROM SeriesFacturas WHERE Serie='" & cmbSerie.Text & "'", DATOS)
            If DATOS.Tables(0).Rows.Count > 0 Then

                'ENVIA MENSAJE DE ERROR
                MsgBox("No se ha podido añadir, la letra " & cmbSerie.Text & ", ya existe en la base de datos", MsgBoxStyle.Exclamation)

                'CARGA EL FOCO EN EL CONTROL
                SetFocus2(cmbSerie)

                'GUARDA EL DATO EN LA BASE DE DATOS
            Else
                ' The value is passed already wrapped in single quotes, as a SQL literal.
                GuardaDatos("SeriesFacturas", "Serie", "'" & cmbSerie.Text & "'")
                'ACTUALIZA LOS DATOS DE LA TABLA
                GeneraTabla()

            End If
        End If
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If Tabla.SelectedItems.Count <= 0 Then
            Exit Sub
        Else
            Dim Titulo As Object
            ' Titulo receives the MsgBoxResult of the Yes/No prompt.
            Titulo = MsgBox("Ha decidido eliminar la serie de facturas '" & Tabla.SelectedItems(0).Text & "', ¿Desea continuar?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If Titulo = MsgBoxResult.Yes Then
                Dim DATOS As DataSet
                DATOS = New DataSet
                ' A series counts as in use when any invoice number starts with its letter; for
                ' example, deleting series A is refused if an invoice A00012 exists.
                Call ModuloComun.ConsultaSQL("SELECT NFactura FROM Facturas WHERE left(NFactura,1)='" & Tabla.SelectedItems(0).Text & "'", DATOS)
                If DATOS.Tables(0).Rows.Count > 0 Then

                    'ENVIA MENSAJE DE ERROR
                    MsgBox("No se puede eliminar la serie '" & Tabla.SelectedItems(0).Text & "' porque existe en alguna factura emitida", MsgBoxStyle.Information)

                    'SALE DEL PROCESO
                    Exit Sub
                Else

                    'SE REALIZA EL PROCESO DE ELIMINAR
                    ModuloComun.EjecutaSQL("DELETE SeriesFacturas WHERE Serie='" & Tabla.SelectedItems(0).Text & "'")
                    'Se actualizan los datos del listview
                    GeneraTabla()

                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' F2 and F3 fire the buttons only when they are visible and enabled, so they obey the same
    ''' limits as the mouse.
    ''' </summary>
    Private Sub dlgSeriesFacturas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown

        Select Case e.KeyCode
            Case Keys.Escape
                Close()
            Case Keys.F2
                If btnAñadir.Visible = True And btnAñadir.Enabled = True Then
                    btnAñadir.PerformClick()
                End If
            Case Keys.F3
                If btnEliminar.Visible = True And btnEliminar.Enabled = True Then
                    btnEliminar.PerformClick()
                End If
            Case Keys.N And e.Control And e.Alt
                ' Flips the app-wide flag for hidden series, shows or hides their checkbox to
                ' match, and rebuilds the list so hidden series appear or vanish at once.
                If ModuloComun.Aplicacion.MostrarSeriesOcultas = True Then
                    ModuloComun.Aplicacion.MostrarSeriesOcultas = False
                    chOcultarSerie.Visible = False
                Else
                    ModuloComun.Aplicacion.MostrarSeriesOcultas = True
                    chOcultarSerie.Visible = True
                End If
                Call GeneraTabla()
        End Select

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub


    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            Dim DATOS As New DataSet
            Call ModuloComun.ConsultaSQL("Select * from SeriesFacturas Where Serie='" & Tabla.SelectedItems(0).Text & "'", DATOS)
            If DATOS.Tables(0).Rows.Count > 0 Then
                ' ExtraeCampo is given a default, so a null flag column reads as False, and a null
                ' NDiseño or NIVA reads as 0.
                If ModuloComun.ExtraeCampo(DATOS.Tables(0).Rows(0).Item("Proforma"), False) = True Then
                    chProforma.Checked = True
                Else
                    chProforma.Checked = False
                End If
                If ModuloComun.ExtraeCampo(DATOS.Tables(0).Rows(0).Item("OcultarSerie"), False) = True Then
                    chOcultarSerie.Checked = True
                Else
                    chOcultarSerie.Checked = False
                End If

                If ModuloComun.ExtraeCampo(DATOS.Tables(0).Rows(0).Item("ForzarIVA"), False) = True Then
                    ckIVA.Checked = True
                Else
                    ckIVA.Checked = False
                End If
                If ModuloComun.ExtraeCampo(DATOS.Tables(0).Rows(0).Item("ForzarDiseno"), False) = True Then
                    ckDiseño.Checked = True
                Else
                    ckDiseño.Checked = False
                End If
                If ModuloComun.ExtraeCampo(DATOS.Tables(0).Rows(0).Item("MismaNumeracion"), False) = True Then
                    ckMismaNumeracion.Checked = True
                Else
                    ckMismaNumeracion.Checked = False
                End If
                ' Boxes are set before the combos. If the series forces a design or IVA, setting
                ' SelectedValue can raise the combo's SelectedIndexChanged, which writes the same
                ' loaded value back to this series.
                cbDiseño.SelectedValue = ModuloComun.ExtraeCampo(DATOS.Tables(0).Rows(0).Item("NDiseño"), 0)
                cbIVA.SelectedValue = ModuloComun.ExtraeCampo(DATOS.Tables(0).Rows(0).Item("NIVA"), 0)
            Else
                ' Only the proforma and hidden boxes are cleared here; the IVA, design and
                ' numbering boxes keep whatever they showed before.
                chProforma.Checked = False
                chOcultarSerie.Checked = False
            End If
        Else
            chProforma.Checked = False
            chOcultarSerie.Checked = False
        End If

    End Sub

    Private Sub Casillas_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chProforma.KeyUp, chOcultarSerie.KeyUp, ckIVA.KeyUp, ckDiseño.KeyUp
        ' The space key toggles a box without a mouse click, so the same save runs here.
        If e.KeyCode <> Keys.Space Then Exit Sub
        ' Passing Nothing as the mouse arguments works because none of the click handlers read e.
        If sender Is chProforma Then chProforma_MouseClick(sender, Nothing)
        If sender Is chOcultarSerie Then chOcultarSerie_MouseClick(sender, Nothing)
        If sender Is ckIVA Then ckIVA_MouseClick(sender, Nothing)
        If sender Is ckDiseño Then ckDiseño_MouseClick(sender, Nothing)
    End Sub

    ''' <summary>
    ''' MouseClick fires after the box has toggled, so Checked already holds the user's new choice;
    ''' a No answer puts the box back.
    ''' </summary>
    Private Sub chProforma_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chProforma.MouseClick
        If Tabla.SelectedItems.Count > 0 Then
            If chProforma.Checked = True Then
                If MsgBox("Si marca la serie " & Tabla.SelectedItems(0).Text & " para facturas proforma se desmarcara la serie proforma anterior. Las facturas de esta serie no serán contabilizadas. ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    chProforma.Checked = True
                    ' Only one series may be proforma. All rows are cleared first and then the
                    ' selected one is set: if B was proforma and the user marks C, B ends False
                    ' and C True.
                    ModuloComun.EjecutaSQL("Update SeriesFacturas set proforma='False'")
                    ModuloComun.EjecutaSQL("Update SeriesFacturas set proforma='True' Where Serie='" & Tabla.SelectedItems(0).Text & "'")
                Else
                    chProforma.Checked = False
                End If
            Else
                If MsgBox("Si desmarca la serie " & Tabla.SelectedItems(0).Text & " para facturas proforma se contabilizaran las facturas de esta serie. ¿Desea continuar?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    chProforma.Checked = False
                    ModuloComun.EjecutaSQL("Update SeriesFacturas set proforma='False' Where Serie='" & Tabla.SelectedItems(0).Text & "'")
                Else
                    chProforma.Checked = True
                End If
            End If
        Else
            chProforma.Checked = False
        End If
    End Sub

    ''' <summary>
    ''' Checking this box also raises CheckedChanged, which shows gbOculto and enlarges the form.
    ''' </summary>
    Private Sub chOcultarSerie_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chOcultarSerie.MouseClick
        If Tabla.SelectedItems.Count > 0 Then
            If chOcultarSerie.Checked = True Then
                chOcultarSerie.Checked = True
                ModuloComun.EjecutaSQL("Update SeriesFacturas set OcultarSerie='True' Where Serie='" & Tabla.SelectedItems(0).Text & "'")
            Else
                chOcultarSerie.Checked = False
                ModuloComun.EjecutaSQL("Update SeriesFacturas set OcultarSerie='False' Where Serie='" & Tabla.SelectedItems(0).Text & "'")
            End If
        Else
            chOcultarSerie.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' The IVA combo is only visible while the series forces an IVA type.
    ''' </summary>
    Private Sub ckIVA_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckIVA.CheckedChanged
        cbIVA.Visible = ckIVA.Checked
    End Sub


    Private Sub ckIVA_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ckIVA.MouseClick
        If Tabla.SelectedItems.Count > 0 Then
            If ckIVA.Checked = True Then
                ModuloComun.EjecutaSQL("Update SeriesFacturas set ForzarIVA='True' Where Serie='" & Tabla.SelectedItems(0).Text & "'")
                ' The IVA type stored is whatever cbIVA shows when the box is checked; later
                ' changes are saved by cbIVA_SelectedIndexChanged.
                ModuloComun.EjecutaSQL("Update SeriesFacturas set NIVA='" & cbIVA.SelectedValue & "' Where Serie='" & Tabla.SelectedItems(0).Text & "'")
            Else
                ModuloComun.EjecutaSQL("Update SeriesFacturas set ForzarIVA='False' Where Serie='" & Tabla.SelectedItems(0).Text & "'")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Combo changes are only stored while forcing is on; otherwise the choice is kept on screen
    ''' and written only when ckIVA is checked.
    ''' </summary>
    Private Sub cbIVA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbIVA.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            If ckIVA.Checked = True Then
                ModuloComun.EjecutaSQL("Update SeriesFacturas set NIVA='" & cbIVA.SelectedValue & "' Where Serie='" & Tabla.SelectedItems(0).Text & "'")
            End If
        End If
    End Sub

    Private Sub ckDiseño_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ckDiseño.CheckedChanged
        cbDiseño.Visible = ckDiseño.Checked
    End Sub

    Private Sub ckDiseño_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ckDiseño.MouseClick
        If Tabla.SelectedItems.Count > 0 Then
            If ckDiseño.Checked = True Then
                ModuloComun.EjecutaSQL("Update SeriesFacturas set ForzarDiseno='True' Where Serie='" & Tabla.SelectedItems(0).Text & "'")
                ModuloComun.EjecutaSQL("Update SeriesFacturas set nDiseño='" & cbDiseño.SelectedValue & "' Where Serie='" & Tabla.SelectedItems(0).Text & "'")
            Else
                ModuloComun.EjecutaSQL("Update SeriesFacturas set ForzarDiseno='False' Where Serie='" & Tabla.SelectedItems(0).Text & "'")
            End If
        End If

    End Sub

    Private Sub cbDiseño_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbDiseño.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            If ckDiseño.Checked = True Then
                ModuloComun.EjecutaSQL("Update SeriesFacturas set nDiseño='" & cbDiseño.SelectedValue & "' Where Serie='" & Tabla.SelectedItems(0).Text & "'")
            End If
        End If

    End Sub

    Private Sub CargarIVA()
        Dim ds As New dsAplicacion.IvaDataTable
        ' The column aliases match the DisplayMember and ValueMember names set below. Ordering by
        ' Predefinido DESC lists predefined types first, so index 0 selects one of them when any
        ' exist.
        ModuloComun.ConsultaSQL("SELECT Nombre as NombreTipoIva,NIVA as NTipoIva FROM TiposIVA ORDER BY Predefinido DESC, NIVA", ds)
        cbIVA.DataSource = ds
        cbIVA.DisplayMember = "NombreTipoIva"
        cbIVA.ValueMember = "NTipoIva"
        If cbIVA.Items.Count > 0 Then
            cbIVA.SelectedIndex = 0
        End If
    End Sub
    ''' <summary>
    ''' If DiseñosImpresiones has no rows, the combo gets no data source and stays empty.
    ''' </summary>
    Private Sub CargaComboDiseños()
        Dim DATOS As New DataSet
        cbDiseño.Items.Clear()

        Call ConsultaSQL("SELECT NDiseño,Nombre FROM DiseñosImpresiones", DATOS)

        If DATOS.Tables(0).Rows.Count > 0 Then
            cbDiseño.DataSource = DATOS.Tables(0)
            cbDiseño.DisplayMember = "Nombre"
            cbDiseño.ValueMember = "NDiseño"
            If cbDiseño.Items.Count > 0 Then
                cbDiseño.SelectedIndex = 0
            End If

        End If

    End Sub

    Private Sub chOcultarSerie_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chOcultarSerie.CheckedChanged
        If chOcultarSerie.Checked = True Then
            gbOculto.Visible = True
            ' 363 makes room for gbOculto; unchecking returns to the 237 used by GeneraTabla.
            Me.Height = 363
        Else
            gbOculto.Visible = False
            Me.Height = 237

        End If

    End Sub

    ''' <summary>
    ''' This option saves on CheckedChanged rather than MouseClick, so it also runs when
    ''' Tabla_SelectedIndexChanged loads a row. It then writes the loaded value back for the
    ''' selected series, stored as '1' or '0'.
    ''' </summary>
    Private Sub ckMismaNumeracion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckMismaNumeracion.CheckedChanged
        If Tabla.SelectedItems.Count > 0 Then
            If ckMismaNumeracion.Checked = True Then
                ModuloComun.EjecutaSQL("Update SeriesFacturas set MismaNumeracion='1' Where Serie='" & Tabla.SelectedItems(0).Text & "'")
            Else
                ModuloComun.EjecutaSQL("Update SeriesFacturas set MismaNumeracion='0' Where Serie='" & Tabla.SelectedItems(0).Text & "'")
            End If
        End If

    End Sub
End Class
