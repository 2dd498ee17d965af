' Drives the article-preparation detail form: loading a preparation, keyboard shortcuts, column
' visibility and the enabled state of buttons and grids. On load, the form creates an empty
' PreparacionArticulosCompuestos, configures columns and the series combo, then either fills the
' grids from the preparation named in NPreparacionCargar or starts a new one. Habilitar switches
' between viewing and editing by toggling buttons, grid selection mode, the quantity columns and
' the shared Editando flag. Other routines such as Modificar, Guardar, Cancelar and Nuevo are
' reached through shortcut keys. Each shortcut runs only when its toolbar button is enabled and
' visible.
Imports System.Data.Sql
Imports System.Math
Imports GestionComercial.ModuloComun

Partial Public Class frmDetallePreparacionArticulos
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"
#End Region
#Region "Eventos del Formulario"

    ''' <summary>
    ''' Maps function keys to the toolbar actions. Checking Enabled and Visible first means a key
    ''' never does what the user could not do by clicking.
    ''' </summary>
    Private Sub frmDetallePreparacionArticulos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim boton As System.Windows.Forms.ToolStripButton

        boton = Nothing
        Select Case e.KeyCode
            Case Keys.F9
                boton = btnModificar
                If Not boton Is Nothing Then If boton.Enabled And boton.Visible Then Call Modificar()
            ' Escape cancels while an edit is in progress, because btnCancelar is enabled only in
            ' edit mode. Otherwise it closes the form through btnCerrar.
            Case Keys.Escape
                If btnCancelar.Enabled Then
                    boton = btnCancelar
                    If Not boton Is Nothing Then If boton.Enabled And boton.Visible Then Call Cancelar()
                Else
                    boton = btnCerrar
                    If Not boton Is Nothing Then If boton.Enabled And boton.Visible Then Call Close()
                End If
            Case Keys.F5
                boton = btnGuardar
                If Not boton Is Nothing Then If boton.Enabled And boton.Visible Then Call Guardar()
            Case Keys.F12
                boton = btnImprimir
                If Not boton Is Nothing Then If boton.Enabled And boton.Visible Then btnImprimir.PerformClick()
            Case Keys.Enter
                ' Enter stays a newline inside txtObservaciones; everywhere else it is passed to
                ' SendEnter.
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                Call SendEnter(Me)
            ' Flips the application-wide MostrarSeriesOcultas flag. The series list is reloaded
            ' only for a new preparation, so an open preparation keeps its selected series.
            Case Keys.N And e.Alt And e.Control
                If Aplicacion.MostrarSeriesOcultas = True Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                If NPreparacionCargar = "" Then CargarComboSeries()


        End Select

    End Sub
    ''' <summary>
    ''' Swallows the Enter character so it is not processed after KeyDown has already handled it,
    ''' except in txtObservaciones, which must receive it.
    ''' </summary>
    Private Sub frmDetallePreparacionArticulos_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds cbSerie from the series table and selects the first entry. If the table is empty,
    ''' the combo is left with no selection.
    ''' </summary>
    Private Sub CargarComboSeries()
        Dim drSerie As DataRow
        Dim dtSeries As DataTable
        dtSeries = clsPreparacionArticulosCompuestos.CargarTablaSeries
        cbSerie.Items.Clear()
        For Each drSerie In dtSeries.Rows
            cbSerie.Items.Add(drSerie.Item("Serie"))
        Next

        If cbSerie.Items.Count > 0 Then
            cbSerie.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Reads the first ConfiguracionGeneral row. Each of seven flags shows or hides one column
    ''' together with its AB-suffixed counterpart, so both grids keep matching columns. If there is
    ''' no configuration row, the visibility set at design time is kept.
    ''' </summary>
    Private Sub CargaValoresPredeterminados()
        Dim dsConfiguracion As New DataSet
        Dim lMostrar As Boolean

        ConsultaSQL("Select * from ConfiguracionGeneral", dsConfiguracion)

        If dsConfiguracion.Tables(0).Rows.Count > 0 Then


            lMostrar = ExtraeCampo(dsConfiguracion.Tables(0).Rows(0).Item("MostrarReferenciaVentas"), False, "dd/MM/yy")
            If lMostrar = True Then
                cReferencia.Visible = True
                cReferenciaAB.Visible = True
            Else
                cReferencia.Visible = False
                cReferenciaAB.Visible = False
            End If
            lMostrar = ExtraeCampo(dsConfiguracion.Tables(0).Rows(0).Item("MostrarCodBarrasVentas"), False, "dd/MM/yy")
            If lMostrar = True Then
                cCodBarras.Visible = True
                cCodBarrasAB.Visible = True
            Else
                cCodBarras.Visible = False
                cCodBarrasAB.Visible = False
            End If
            lMostrar = ExtraeCampo(dsConfiguracion.Tables(0).Rows(0).Item("MostrarCodBarras2Ventas"), False, "dd/MM/yy")
            If lMostrar = True Then
                cCodBarras2.Visible = True
                cCodBarras2AB.Visible = True
            Else
                cCodBarras2.Visible = False
                cCodBarras2AB.Visible = False
            End If
            lMostrar = ExtraeCampo(dsConfiguracion.Tables(0).Rows(0).Item("MostrarReferenciaClienteVentas"), False, "dd/MM/yy")
            If lMostrar = True Then
                cReferenciaCliente.Visible = True
                cRefClienteAB.Visible = True
            Else
                cReferenciaCliente.Visible = False
                cRefClienteAB.Visible = False
            End If
            lMostrar = ExtraeCampo(dsConfiguracion.Tables(0).Rows(0).Item("MostrarCodBarrasClienteVentas"), False, "dd/MM/yy")
            If lMostrar = True Then
                cCodBarrasCliente.Visible = True
                cCodBarrasCliAB.Visible = True
            Else
                cCodBarrasCliente.Visible = False
                cCodBarrasCliAB.Visible = False
            End If
            lMostrar = ExtraeCampo(dsConfiguracion.Tables(0).Rows(0).Item("MostrarReferenciaProveedorVentas"), False, "dd/MM/yy")
            If lMostrar = True Then
                cReferenciaProveedor.Visible = True
                cRefProvAB.Visible = True
            Else
                cReferenciaProveedor.Visible = False
                cRefProvAB.Visible = False
            End If
            lMostrar = ExtraeCampo(dsConfiguracion.Tables(0).Rows(0).Item("MostrarCodBarrasProveedorVentas"), False, "dd/MM/yy")
            If lMostrar = True Then
                cCodBarrasProveedor.Visible = True
                cCodBarrasProvAB.Visible = True
            Else
                cCodBarrasProveedor.Visible = False
                cCodBarrasProvAB.Visible = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' Order matters here. The empty PreparacionArticulosCompuestos must exist before Habilitar
    ''' reads its NPreparacionModificando. The series combo must be filled before
    ''' ActualizarDatosControles looks up the saved series in it.
    ''' </summary>
    Private Sub frmDetallePreparacionArticulos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        PreparacionArticulosCompuestos = New clsPreparacionArticulosCompuestos

        ConfiguracionVersionModulos()
        CargaValoresPredeterminados()
        Habilitar(False)
        CargarComboSeries()

        ' A non-empty NPreparacionCargar opens an existing preparation in view mode. Otherwise
        ' Nuevo starts a blank one.
        If NPreparacionCargar <> "" Then
            PreparacionArticulosCompuestos = New clsPreparacionArticulosCompuestos(NPreparacionCargar)
            ActualizarDatosControles()
            Habilitar(False)
        Else
            Nuevo()
        End If

    End Sub

    ''' <summary>
    ''' When moduloSinTallaColor is set, the size and colour columns are hidden in the dgConceptos
    ''' grid.
    ''' </summary>
    Private Sub ConfiguracionVersionModulos()


        If moduloSinTallaColor Then
            cTalla.Visible = False
            cColor.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Copies header fields into the controls, then refills both grids row by row, giving each row
    ''' a background colour that shows its preparation progress.
    ''' </summary>
    Private Sub ActualizarDatosControles()
        Dim drDetalle As dsAplicacion.DetallePreparacionArticulosCompuestosRow
        Dim Color As Color
        Dim nFila As Integer
        Dim NCliente As String
        Dim NArticulo As String

        ' If the saved series is not in the list, FindStringExact returns -1. In that case the
        ' first series is chosen whenever the list has any entries.
        cbSerie.SelectedIndex = cbSerie.FindStringExact(PreparacionArticulosCompuestos.SeriePreparacion)
        If cbSerie.SelectedIndex < 0 And cbSerie.Items.Count > 0 Then
            cbSerie.SelectedIndex = 0
        End If
        dtFecha.Value = PreparacionArticulosCompuestos.Fecha
        ' Mid drops the first character of NPreparacion; for example, "X123" would be shown as
        ' "123".
        lbCodigo.Text = Mid(PreparacionArticulosCompuestos.NPreparacion, 2)
        txtDescripcion.Text = PreparacionArticulosCompuestos.Descripcion
        txtObservaciones.Text = PreparacionArticulosCompuestos.Observaciones
        dgConceptos.Rows.Clear()
        dgArticulosBase.Rows.Clear()
        NCliente = ""
        NArticulo = ""
        Color = Drawing.Color.LightCoral


        ' A row whose NCliente differs from the previous row is marked LightSteelBlue as a
        ' customer break. NCliente carries over into the second loop, so dgConceptos starts a new
        ' group only if its first customer differs from the last base row.
        For Each drDetalle In PreparacionArticulosCompuestos.dtDetallePreparacionArticulosBase

            'Artículos Preparar
            If drDetalle.NCliente <> NCliente Then
                NCliente = drDetalle.NCliente
                Color = Drawing.Color.LightSteelBlue
            Else
                If drDetalle.NArticulo > 0 Then
                    ' The row counts as complete (green) when the prepared quantity reaches the
                    ' target in the target's direction. For example, target 5 with 5 prepared is
                    ' green, and target -3 with -3 prepared is also green. Target 5 with 0
                    ' prepared is salmon, and target 5 with 2 prepared is yellow. Rows with
                    ' NArticulo of zero or less are grey.
                    If (drDetalle.CantidadPreparar <= drDetalle.CantidadPreparada And drDetalle.CantidadPreparar >= 0) Or (drDetalle.CantidadPreparar >= drDetalle.CantidadPreparada And drDetalle.CantidadPreparar < 0) Then
                        Color = Drawing.Color.LightGreen
                    ElseIf drDetalle.CantidadPreparada = 0 Then
                        Color = Drawing.Color.LightSalmon
                    Else
                        Color = Drawing.Color.FromArgb(252, 250, 148)
                    End If
                Else
                    Color = Drawing.Color.Gainsboro
                End If
            End If
            ' Base-article rows use the ArticulosBase variants of the fill routines, passing True.
            ' Concept rows below pass False and use the plain location routine.
            nFila = dgArticulosBase.Rows.Add()
            AsignarDatosFilaTabla(drDetalle, Me.dgArticulosBase.Rows(nFila), True)
            AsignarDatosUbicacionesFilaTablaArticulosBase(drDetalle, Me.dgArticulosBase.Rows(nFila))
            dgArticulosBase.Rows(nFila).DefaultCellStyle.BackColor = Color

        Next

        For Each drDetalle In PreparacionArticulosCompuestos.dtDetallePreparacion

            'Artículos Conceptos
            If drDetalle.NCliente <> NCliente Then
                NCliente = drDetalle.NCliente
                Color = Drawing.Color.LightSteelBlue
            Else
                If drDetalle.NArticulo > 0 Then
                    If (drDetalle.CantidadPreparar <= drDetalle.CantidadPreparada And drDetalle.CantidadPreparar >= 0) Or (drDetalle.CantidadPreparar >= drDetalle.CantidadPreparada And drDetalle.CantidadPreparar < 0) Then
                        Color = Drawing.Color.LightGreen
                    ElseIf drDetalle.CantidadPreparada = 0 Then
                        Color = Drawing.Color.LightSalmon
                    Else
                        Color = Drawing.Color.FromArgb(252, 250, 148)
                    End If
                Else
                    Color = Drawing.Color.Gainsboro
                End If
            End If
            nFila = dgConceptos.Rows.Add()
            AsignarDatosFilaTabla(drDetalle, Me.dgConceptos.Rows(nFila), False)
            AsignarDatosUbicacionesFilaTabla(drDetalle, Me.dgConceptos.Rows(nFila))
            dgConceptos.Rows(nFila).DefaultCellStyle.BackColor = Color

        Next

    End Sub

    ''' <summary>
    ''' activo True means edit mode and False means view mode. Modify and print are offered only for
    ''' a preparation that already has an NPreparacionModificando, and modify is also blocked when
    ''' the preparation is Archivado.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)

        If PreparacionArticulosCompuestos.NPreparacionModificando <> "" Then
            btnModificar.Enabled = IIf(PreparacionArticulosCompuestos.Archivado, False, Not activo)
            btnImprimir.Enabled = Not activo
        Else
            btnModificar.Enabled = False
            btnImprimir.Enabled = False
        End If
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
        btnNuevo.Enabled = Not activo

        ' In edit mode, cells can be selected for typing. In view mode, clicks select whole rows.
        If activo = True Then
            dgConceptos.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
            dgArticulosBase.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect
        Else
            dgConceptos.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            dgArticulosBase.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End If
        Panel3.Enabled = activo
        GroupBox4.Enabled = activo
        cCantidadPreparar.ReadOnly = Not activo
        cCantidadPreparada.ReadOnly = Not activo

        btnEliminarArticulo.Enabled = activo
        btnBuscarArticulo.Enabled = activo
        ' Editando records the current mode for other code in the form to read.
        Editando = activo

    End Sub

#End Region
#Region "Ficheros de Código"
#End Region


End Class
