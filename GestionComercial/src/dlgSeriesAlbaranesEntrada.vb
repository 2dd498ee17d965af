' Maintains the list of entry delivery-note series, each a single letter stored in
' SeriesAlbaranesEntrada, and lets the user add, delete or hide them. GeneraTabla rebuilds the
' list from the database and is rerun after every change, so the list always comes from a fresh
' query. The shared Aplicacion.MostrarSeriesOcultas flag decides both whether hidden series are
' listed and whether the hide checkbox is shown. Selecting a series loads its hidden state into
' the checkbox, and clicking the checkbox writes it back for that same selected series.
Imports System.Data.SqlClient
Imports System
Public Class dlgSeriesAlbaranesEntrada

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'El Diseñador de Windows Forms requiere esta llamada.
        InitializeComponent()

        'Agregar cualquier inicialización después de la llamada a InitializeComponent()

    End Sub

    Private Sub dlgSeriesAlbaranesEntrada_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The checkbox is only offered while hidden series are being listed.
        If Aplicacion.MostrarSeriesOcultas Then
            chOcultarSerie.Visible = True
        Else
            chOcultarSerie.Visible = False
        End If

        GeneraTabla()

    End Sub

    ''' <summary>
    ''' Rebuilds the list box from the table, leaving out hidden series unless the shared flag is
    ''' on.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim dsSerie As New DataSet
        Dim wOcultar As String
        Dim rgRegistro As DataRow

        ' WHERE 1=1 lets the optional filter always start with AND. isnull treats a series with no
        ' OcultarSerie value as not hidden.
        If Aplicacion.MostrarSeriesOcultas = True Then
            wOcultar = ""
        Else
            wOcultar = " AND isnull(OcultarSerie,0)=0"
        End If

        ConsultaSQL("SELECT Serie FROM SeriesAlbaranesEntrada WHERE 1=1 " & wOcultar & " ORDER BY Serie", dsSerie)
        Tabla.Items.Clear()
        If dsSerie.Tables(0).Rows.Count > 0 Then
            For Each rgRegistro In dsSerie.Tables(0).Rows
                ' ExtraeCampo is given an empty string as the fallback for each Serie value.
                Tabla.Items.Add(ExtraeCampo(rgRegistro(0), "", "dd/MM/yy"))
            Next
        End If

        ' Each rebuild puts the combo back on its first entry.
        cmbSerie.SelectedIndex = 0
    End Sub

    Private Sub btnAñadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadir.Click
        Dim dsSerie As New DataSet
        Dim rgRegistro As DataRow

        ' A series must be exactly one letter picked from the combo, so typed text of any other
        ' length is rejected.
        If cmbSerie.SelectedIndex < 0 Or Len(cmbSerie.Text) <> 1 Then
            MsgBox("No se ha podido añadir, debe elegir una letra válida del desplegable", MsgBoxStyle.Exclamation)
            SetFocus2(cmbSerie)
        Else
            ' Looks for the letter first so a duplicate gets a message rather than a second row.
            ConsultaSQL("SELECT Serie FROM SeriesAlbaranesEntrada WHERE Serie='" & Replace(cmbSerie.Text, "'", "''") & "'", dsSerie)
            If dsSerie.Tables(0).Rows.Count > 0 Then
                MsgBox("No se ha podido añadir, la letra " & cmbSerie.Text & ", ya existe en la base de datos", MsgBoxStyle.Exclamation)
                SetFocus2(cmbSerie)
            Else
                GuardaDatos("SeriesAlbaranesEntrada", "Serie", "'" & Replace(cmbSerie.Text, "'", "''") & "'")
                GeneraTabla()
            End If
        End If

    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Dim dsSerie As New DataSet
        Dim rgRegistro As DataRow
        Dim wNumero As Object

        If Tabla.SelectedItems.Count <= 0 Then Exit Sub
        wNumero = MsgBox("Ha decidido eliminar la serie de pedidos '" & Tabla.SelectedItems(0).Text & "', ¿Desea continuar?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo)
        If wNumero = MsgBoxResult.Yes Then

            ' Delivery-note numbers start with their series letter, so a series is in use when any
            ' NAlbaran begins with it. For example, series A is blocked by NAlbaran A0001.
            ConsultaSQL("SELECT NAlbaran FROM AlbaranesEntrada WHERE left(NAlbaran,1)='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", dsSerie)
            If dsSerie.Tables(0).Rows.Count > 0 Then
                MsgBox("No se puede eliminar la serie '" & Tabla.SelectedItems(0).Text & "' porque existe en algun pedido de esta serie.", MsgBoxStyle.Information)
            Else
                ' The delete runs only when no delivery note uses the letter.
                EjecutaSQL("DELETE SeriesAlbaranesEntrada " _
                            & "WHERE Serie='" _
                            & Replace(Tabla.SelectedItems(0).Text, "'", "''") _
                            & "'", True, Nothing, Nothing)

                GeneraTabla()
            End If
        End If

    End Sub

    Private Sub dlgSeriesAlbaranesEntrada_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Select Case e.KeyCode
            Case Keys.Escape
                Me.Close()
            Case Keys.F2
                ' The shortcuts click a button only when it is visible and enabled, so they cannot
                ' bypass a disabled button.
                If btnAñadir.Visible = True And btnAñadir.Enabled = True Then btnAñadir.PerformClick()
            Case Keys.F3
                If btnEliminar.Visible = True And btnEliminar.Enabled = True Then btnEliminar.PerformClick()
            ' Ctrl+Alt+N switches the shared hidden-series flag, shows or hides the checkbox to
            ' match, and re-lists the series.
            Case Keys.N And e.Control And e.Alt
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

#End Region

    ''' <summary>
    ''' Shows the stored hidden state of the selected series. The box is cleared when nothing is
    ''' selected or the row is gone, and ExtraeCampo returns False when the value is missing.
    ''' </summary>
    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        Dim dsOcultarSerie As New DataSet

        If Tabla.SelectedItems.Count > 0 Then
            ConsultaSQL("Select * from SeriesAlbaranesEntrada Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", dsOcultarSerie)
            If dsOcultarSerie.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(dsOcultarSerie.Tables(0).Rows(0)("OcultarSerie"), False, "dd/MM/yy") = True Then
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

    Private Sub chOcultarSerie_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chOcultarSerie.KeyUp
        ' The space key toggles the box without a mouse click, so the same save runs here.
        If e.KeyCode = Keys.Space Then chOcultarSerie_MouseClick(sender, Nothing)
    End Sub

    ''' <summary>
    ''' By the time this runs the click has already flipped Checked, so the current state is what
    ''' gets saved for the selected series.
    ''' </summary>
    Private Sub chOcultarSerie_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chOcultarSerie.MouseClick
        If Tabla.SelectedItems.Count > 0 Then
            If chOcultarSerie.Checked = True Then
                chOcultarSerie.Checked = True
                EjecutaSQL("Update SeriesAlbaranesEntrada set OcultarSerie='True' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            Else
                chOcultarSerie.Checked = False
                EjecutaSQL("Update SeriesAlbaranesEntrada set OcultarSerie='False' Where Serie='" & Replace(Tabla.SelectedItems(0).Text, "'", "''") & "'", True, Nothing, Nothing)
            End If
        Else
            ' With no series selected there is nothing to save to, so the box is forced back to
            ' unticked.
            chOcultarSerie.Checked = False
        End If

    End Sub
End Class
