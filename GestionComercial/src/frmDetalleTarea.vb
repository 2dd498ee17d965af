' Shows one production task in a form where it can be created, edited, saved, printed or given a
' new state, with all storage and printing done through clsTareaProduccion. The field Tarea holds
' the current task; ActualizarDatosControles copies it into the controls, and ActualizarDatosClase
' copies the controls back just before saving. Habilitar switches between view mode and edit mode,
' and the toolbar buttons and keyboard shortcuts follow that mode. After each save, cancel or
' state change, Tarea is rebuilt from its number, so the form shows the stored record.
' NTareaCargar must be set before the form loads.
Imports System.IO
Imports GestionComercial.ModuloComun
Imports GestionComercial.Module1

Public Class frmDetalleTarea

#Region "Declaraciones"
    ''' <summary>
    ''' Number of the task to open when the form loads; an empty string makes Load start a new task
    ''' instead.
    ''' </summary>
    Public NTareaCargar As String
    Private EditingControlTexto As DataGridViewTextBoxEditingControl
    Private textoDgReferencias As DataGridViewTextBoxEditingControl
    Private Bloqueo As Boolean = False
    Private BloqueoProceso As Boolean = False
    ''' <summary>
    ''' Current task, replaced by a fresh instance on each new task and each reload; Habilitar reads
    ''' its NTareaModificando and Archivada to decide which buttons are usable.
    ''' </summary>
    Private Tarea As New clsTareaProduccion
    Private FilaArticuloSeleccionado As Integer
    Private NProcesoSeleccionado As Integer
    Private Imagen As Image
    Private strDocumento As FileStream
    Private ExtensionDocumento As String
    Private NombreDocumento As String

#End Region

#Region "Constructor"
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

#Region "Control del Formulario"
    '********************************************************************************************************
    '********************************************************************************************************
    '
    '           Bloque de control del formulario
    '
    '********************************************************************************************************
    '********************************************************************************************************
    Private Sub frmDetalleTarea_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Each shortcut runs only when its button is enabled and visible, so the keyboard obeys
        ' the same view/edit state that Habilitar sets on the toolbar.
        Dim Boton As ToolStripButton = Nothing

        Select Case e.KeyCode

            Case Keys.F2 'Nuevo
                Boton = btnNuevo
                If Boton IsNot Nothing Then
                    If Boton.Enabled And Boton.Visible Then Nuevo()
                End If

            Case Keys.F3 'Modificar
                Boton = btnModificar
                If Boton IsNot Nothing Then
                    If Boton.Enabled And Boton.Visible Then Modificar()
                End If

            ' Escape cancels the edit while editing (btnCancelar is enabled only then); otherwise
            ' it closes the form.
            Case Keys.Escape
                If btnCancelar.Enabled Then
                    Boton = btnCancelar
                    If Boton IsNot Nothing Then
                        If Boton.Enabled And Boton.Visible Then Cancelar()
                    End If
                Else
                    Boton = btnCerrar
                    If Boton IsNot Nothing Then
                        If Boton.Enabled And Boton.Visible Then Me.Close()
                    End If
                End If

            Case Keys.F4 'Guardar
                Boton = btnGuardar
                If Boton IsNot Nothing Then
                    If Boton.Enabled And Boton.Visible Then Guardar()
                End If

            Case Keys.Enter
                ' In the two observation boxes Enter is left to the box itself; in any other
                ' control SendEnter is called.
                If Me.ActiveControl.Name = "txtObservaciones" Or Me.ActiveControl.Name = "txtObservacionesProveedor" Then
                Else
                    SendEnter(Me)
                End If

            Case Keys.N And e.Alt And e.Control
                ' Toggles the shared flag for hidden series.
                If Aplicacion.MostrarSeriesOcultas Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                ' The series list is reloaded only for a new task, so the series of an open task
                ' stays selected.
                If NTareaCargar = "" Then CargarComboSeries()

        End Select
    End Sub

    Private Sub frmDetalleTarea_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Tarea = New clsTareaProduccion()

        ConfiguracionVersionModulos()
        Habilitar(False)

        ' Fills the series list before any task is shown, because ActualizarDatosControles selects
        ' the task's series from this list.
        CargarComboSeries()
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0

        If NTareaCargar <> "" Then
            Tarea = New clsTareaProduccion(NTareaCargar)
            ActualizarDatosControles()
            ' Habilitar runs again now that the loaded task has a stored number, so Modificar,
            ' Imprimir and the state button can be enabled.
            Habilitar(False)
        Else
            Nuevo()
        End If

    End Sub

    Private Sub ConfiguracionVersionModulos()
    End Sub

    Private Sub CargarComboSeries()

        Dim TblDatos As New DataTable

        ' Each row's "Serie" column becomes one item in the list; with no rows the list stays
        ' empty and nothing is selected.
        TblDatos = clsTareaProduccion.CargarTablaSeries()

        cbSerie.Items.Clear()
        For Each DtRow As DataRow In TblDatos.Rows
            cbSerie.Items.Add(DtRow.Item("Serie"))
        Next

        If cbSerie.Items.Count > 0 Then
            cbSerie.SelectedIndex = 0
        End If

    End Sub

    Private Sub frmDetalleTarea_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Removes the title-bar buttons on each resize, so the form is closed only through
        ' btnCerrar or Escape.
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Public Sub editingControlNum_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 5)
    End Sub

    Public Sub editingControlCar_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

#End Region

#Region "Operaciones"
    '********************************************************************************************************
    '********************************************************************************************************
    '
    '           Bloque de botones
    '
    '********************************************************************************************************
    '********************************************************************************************************

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Nuevo()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        Modificar()
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Guardar()
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Cancelar()
    End Sub

#End Region

#Region "Metodos"
    '********************************************************************************************************
    '********************************************************************************************************
    '
    '           Bloque de metodos principales
    '
    '********************************************************************************************************
    '********************************************************************************************************

    Public Sub Modificar()
        Habilitar(True)
        txtDescripcion.Focus()
    End Sub

    ''' <summary>
    ''' activo True means edit mode: only Guardar and Cancelar are usable and the data fields accept
    ''' input; False is view mode.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)

        'Nueva tarea
        btnNuevo.Enabled = Not activo

        'Modificación tarea
        If Tarea.NTareaModificando <> "" Then

            ' An archived task can never be modified; otherwise Modificar is available only in
            ' view mode and only for a task that has already been stored.
            btnModificar.Enabled = IIf(Tarea.Archivada, False, Not activo)
            btnImprimir.Enabled = Not activo

        Else

            btnModificar.Enabled = False
            btnImprimir.Enabled = False

        End If

        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
        ' The state can be changed only in view mode for a stored task, so the state dialog never
        ' runs over unsaved edits.
        btnCambioEstado.Enabled = Not activo And Tarea.NTareaModificando <> ""

        cbSerie.Enabled = activo
        dtFecha.Enabled = activo
        txtDescripcion.ReadOnly = Not activo
        txtObservaciones.ReadOnly = Not activo

    End Sub

    Private Sub ActualizarDatosControles()

        ' FindStringExact gives -1 when the series is not in the list, for example a hidden
        ' series. In that case the task's series is added to the list, and the first series is
        ' used only when the task has no series.
        cbSerie.SelectedIndex = cbSerie.FindStringExact(Tarea.SerieTarea)
        If cbSerie.SelectedIndex < 0 And Tarea.SerieTarea <> "" Then cbSerie.SelectedIndex = cbSerie.Items.Add(Tarea.SerieTarea)
        If cbSerie.SelectedIndex < 0 And cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
        dtFecha.Value = Tarea.FechaTarea
        ' Drops the first character of the task number, which ActualizarDatosClase puts back from
        ' the series: "A123" shows "123" and is saved as "A" + "123".
        lbCodigo.Text = Mid(Tarea.NTarea, 2)

        txtDescripcion.Text = Tarea.Descripcion
        txtObservaciones.Text = Tarea.Observaciones

        ' The Tag holds the real state even when the label reads ARCHIVADA, and
        ' ActualizarDatosClase saves the state from this Tag.
        lbEstado.Tag = Tarea.Estado
        If Tarea.Archivada Then
            lbEstado.Text = "ARCHIVADA"
            lbEstado.BackColor = Color.LightSteelBlue
        Else
            ' A state that matches neither case leaves the label text and colour from before.
            Select Case Tarea.Estado
                Case clsTareaProduccion.EstadosTareas.INACTIVA
                    lbEstado.Text = "INACTIVA"
                    lbEstado.BackColor = Color.Salmon
                Case clsTareaProduccion.EstadosTareas.ACTIVA
                    lbEstado.Text = "ACTIVA"
                    lbEstado.BackColor = Color.LightGreen
            End Select
        End If

    End Sub

    Private Sub Limpiar()
        lbCodigo.Text = ""

        dtFecha.Value = Now.Date
        lbEstado.Text = "PENDIENTE"
        ' Limpiar does not reset lbEstado.Tag; Nuevo calls ActualizarDatosControles next, which
        ' sets it from the new task.
        lbEstado.BackColor = System.Drawing.Color.FromArgb(254, 61, 61)
        txtDescripcion.Text = ""
        txtObservaciones.Text = ""

    End Sub

    Private Sub Nuevo()

        ' In the demo version a new task is refused once the Tareas table already holds five or
        ' more rows.
        If versionDemo Then
            Dim DsContador As New DataSet
            '---------- Miro si no tengo mas de cinco. Al ser desde modulo, no me puedo fiar de nada
            ConsultaSQL("Select Count(*) From Tareas", DsContador)
            If DsContador.Tables(0).Rows.Count > 0 Then
                If ExtraeCampo(DsContador.Tables(0).Rows(0).Item(0), 0, "dd/MM/yy") >= 5 Then
                    MsgBox("En la versión demo no es posible crear mas de cinco tareas.", MsgBoxStyle.Information)
                    Exit Sub
                End If
            End If
        End If
        '--------------------------------------------------------------------------------------------------------

        Habilitar(True)

        Limpiar()
        Tarea = New clsTareaProduccion
        ActualizarDatosControles()
        cbSerie.Focus()

    End Sub

    Private Sub Cancelar()

        Habilitar(False)

        ' A new unsaved task is simply cleared; a stored task is read again so any edits are
        ' thrown away.
        If Tarea.NTareaModificando = "" Then
            Limpiar()
        Else
            Tarea = New clsTareaProduccion(Tarea.NTareaModificando)
            ActualizarDatosControles()
        End If

    End Sub

    Private Sub Guardar()

        Dim DsTmp As New DataSet

        If txtDescripcion.Text.Trim = "" Then
            MsgBox("Debe especificar una descrpición.", MsgBoxStyle.Information)
            txtDescripcion.Focus()
            Exit Sub
        End If

        ' Makes pending control validation finish before the values are read into the task.
        ValidateChildren()

        ActualizarDatosClase()

        Dim TextoError As String = ""
        ' Guardar reports failure with a message in TextoError; the form stays in edit mode so the
        ' user can correct the data.
        If Not Tarea.Guardar(TextoError) Then
            MsgBox(TextoError, MsgBoxStyle.Information)
        Else
            ' After a successful save the task is read back by its number, so the controls and the
            ' state Tag show the stored record.
            Tarea = New clsTareaProduccion(Tarea.NTareaModificando)
            ActualizarDatosControles()
            Habilitar(False)
        End If

    End Sub

    Private Sub ActualizarDatosClase()

        Tarea.SerieTarea = cbSerie.Text
        ' The task number is the series text followed by the code label, the reverse of the split
        ' made in ActualizarDatosControles.
        Tarea.NTarea = cbSerie.Text + lbCodigo.Text
        Tarea.FechaTarea = dtFecha.Value
        Tarea.Estado = lbEstado.Tag
        Tarea.Descripcion = txtDescripcion.Text
        Tarea.Observaciones = txtObservaciones.Text

    End Sub

    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click

        Dim dlgImp As New dlgTipoImpresion

        dlgImp.Owner = Me
        ' Hides the valued/non-valued choice, so the dialog only picks a design (NDiseño) for the
        ' task summary.
        dlgImp.rbNoValorado.Visible = False
        dlgImp.rbValorado.Visible = False

        dlgImp.ShowDialog()

        If dlgImp.ok Then
            clsTareaProduccion.ImprimirResumen(Tarea.NTarea, dlgImp.NDiseño, True, True, Nothing)
        End If

    End Sub

    Private Sub btnCambioEstado_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEstado.Click

        ' Reloads the task shown in the form, so the dialog starts from the stored state. This
        ' button is disabled while editing, so there are no unsaved edits to lose.
        Dim NTareaEstado As String = Tarea.NTareaModificando
        Tarea = New clsTareaProduccion(NTareaEstado)

        Dim Cambio_Estado As New dlgCambioEstadoTarea
        Cambio_Estado.Owner = Me
        Cambio_Estado.ValidacionOficina = True

        Cambio_Estado.EstadoInicial = Tarea.Estado
        Cambio_Estado.ShowDialog()

        If Cambio_Estado.ok Then
            ' The new state is stored first; setting INACTIVA also checks every operator out of
            ' the task.
            clsTareaProduccion.CambiarEstadoTarea(NTareaEstado, Cambio_Estado.EstadoFinal)

            If Cambio_Estado.EstadoFinal = clsTareaProduccion.EstadosTareas.INACTIVA Then
                clsTareaProduccion.SalidaTodosOperariosTarea(NTareaEstado)
            End If

            ' Logs the change together with the current operator and production terminal.
            clsTareaProduccion.RegistrarCambioEstadoTarea(NOperarioActual, TerminalProduccion.NTerminal, NTareaEstado, Cambio_Estado.EstadoFinal)

            ' Reloads the task so the state label and Tag show the stored result.
            Tarea = New clsTareaProduccion(NTareaEstado)
            ActualizarDatosControles()
        End If

    End Sub

#End Region

End Class
