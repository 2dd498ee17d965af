' Handles the production order detail form: loading it, its keyboard shortcuts and adding article
' lines to the order. On load, the form shows an existing order when NOrdenCargar holds a number
' and otherwise starts a new one. Adding an article fills one row of dgArticulos and registers the
' row with Orden under its row index. Orden then gets the row's parameters, machines, processes,
' balance levels and raw materials, and the detail grids show them. The row's Tag holds the
' article number, and duplicate checks compare it with talla and color.
Imports GestionComercial.ModuloComun
Imports Crystaldecisions.Crystalreports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmDetalleOrdenProduccion
    Inherits System.Windows.Forms.Form

#Region "Variables, propiedades"

#End Region

#Region "Load"
    ''' <summary>
    ''' Each shortcut acts only when its toolbar button is both enabled and visible, so the keys
    ''' follow the same state as the buttons.
    ''' </summary>
    Private Sub frmDetalleOrdenProduccion_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim btnBoton As ToolStripButton = Nothing
        Select Case e.KeyCode
            Case Keys.F2
                btnBoton = btnNuevo
                If btnBoton IsNot Nothing AndAlso (btnBoton.Enabled And btnBoton.Visible) Then
                    Nuevo()
                End If
            Case Keys.F3
                btnBoton = btnModificar
                If btnBoton IsNot Nothing AndAlso (btnBoton.Enabled And btnBoton.Visible) Then
                    Modificar()
                End If
            ' Escape cancels the current edit while btnCancelar is enabled; otherwise it closes
            ' the form through the btnCerrar rules.
            Case Keys.Escape
                If btnCancelar.Enabled = True Then
                    btnBoton = btnCancelar
                    If btnBoton IsNot Nothing AndAlso (btnBoton.Enabled And btnBoton.Visible) Then
                        Cancelar()
                    End If
                Else
                    btnBoton = btnCerrar
                    If btnBoton IsNot Nothing AndAlso (btnBoton.Enabled And btnBoton.Visible) Then
                        Me.Close()
                    End If
                End If
            Case Keys.F4
                btnBoton = btnGuardar
                If btnBoton IsNot Nothing AndAlso (btnBoton.Enabled And btnBoton.Visible) Then
                    Guardar()
                End If
            Case Keys.Enter
                ' Enter is left to the two observation boxes, so it is not passed to SendEnter
                ' while the user types in them.
                If Me.ActiveControl.Name = "txtObservaciones" Or Me.ActiveControl.Name = "txtObservacionesProveedor" Then Exit Sub
                SendEnter(Me)
            Case Keys.N And e.Alt And e.Control
                ' Flips the global MostrarSeriesOcultas flag. The series combo is reloaded only
                ' when no existing order was opened, so a loaded order keeps its series list.
                If Aplicacion.MostrarSeriesOcultas = True Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                If NOrdenCargar = "" Then CargarComboSeries()
        End Select
    End Sub

    ''' <summary>
    ''' Orden starts as an empty order and is replaced by the stored one when NOrdenCargar is set.
    ''' The series combo is filled before Nuevo so that a new order can take the first series.
    ''' </summary>
    Private Sub frmDetalleOrdenProduccion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Orden = New clsOrdenProduccion
        ConfiguracionVersionModulos()
        EstadoControlesPorDefecto()
        Habilitar(False)
        CargarComboSeries()
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0

        If NOrdenCargar <> "" Then
            Orden = New clsOrdenProduccion(NOrdenCargar)
            ActualizarDatosControles()
            Habilitar(False)
        Else
            Nuevo()
        End If
    End Sub

    ''' <summary>
    ''' cCantidadProducir is shown but read-only because InsertarArticulo computes it from the
    ''' measure quantity.
    ''' </summary>
    Private Sub EstadoControlesPorDefecto()
        cEtiquetado.Width = 70
        cModEnvase1.Width = 30
        cModEnvase2.Width = 30
        cModEnvase3.Width = 30
        cCantidadMedida.Visible = False
        cCantidadProducir.Visible = True
        cCantidadProducir.ReadOnly = True
        cMateriasPrimas.Visible = False
    End Sub

    ''' <summary>
    ''' Talla and color columns are hidden when the size and colour module is off, and the lot
    ''' column is shown only when lot control is on.
    ''' </summary>
    Private Sub ConfiguracionVersionModulos()
        If moduloSinTallaColor Then
            cTalla.Visible = False
            cColor.Visible = False

        End If
        If ModuloControlLotes Then
            cNLote.Visible = True
        Else
            cNLote.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the combo from clsOrdenProduccion.CargarTablaSeries and selects the first series.
    ''' If the table is empty, the combo is left empty and nothing is selected.
    ''' </summary>
    Private Sub CargarComboSeries()
        Dim dtDatos As New DataTable
        dtDatos = clsOrdenProduccion.CargarTablaSeries
        cbSerie.Items.Clear()
        For Each FilaDatos As DataRow In dtDatos.Rows
            cbSerie.Items.Add(FilaDatos("Serie"))
        Next
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
    End Sub

    Private Sub frmDetalleOrdenProduccion_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' Runs on every resize, so the window's control box stays hidden and the form is closed
        ' through btnCerrar or Escape.
        Me.ControlBox = False
    End Sub

#End Region

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Sub editingControlNum_TextChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 5)
    End Sub

    Sub editingControlCar_TextChanged(ByVal sender As System.Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 55)
    End Sub

    ''' <summary>
    ''' An empty Codigo means the search dialog closed without a choice, so nothing is added.
    ''' </summary>
    Private Sub btnAñadirArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirArticulo.Click
        Dim dtDatos As New DataTable
        Dim _dlgBuscadorArticulos As New dlgBuscadorArticulos
        _dlgBuscadorArticulos.Owner = Me
        _dlgBuscadorArticulos.ShowDialog()
        If _dlgBuscadorArticulos.Codigo <> "" Then
            Dim Existe As Boolean
            Dim Combinacion As DataRow
            Dim DatosArticulo As New clsDatosArticulo
            DatosArticulo.CargarDatosDesdeColumna(_dlgBuscadorArticulos.Codigo, clsDatosArticulo.ColumnasDatos.NArticulo)
            ' NArticulo stays 0 when the code did not load an article, and the whole insertion is
            ' skipped.
            If DatosArticulo.NArticulo > 0 Then
                Dim NPlantilla As Integer
                ' The article's own production template is used when it has one. Otherwise the
                ' user picks one, and cancelling that dialog aborts the add entirely.
                If DatosArticulo.NPlantillaProduccion = 0 Then
                    Dim _dlgSeleccionPlantilla As New dlgSeleccionPlantillaProduccion
                    _dlgSeleccionPlantilla.Owner = Me
                    _dlgSeleccionPlantilla.ShowDialog()
                    If _dlgSeleccionPlantilla.OK Then
                        NPlantilla = _dlgSeleccionPlantilla.NPlantillaProduccion
                    Else
                        Exit Sub
                    End If
                Else
                    NPlantilla = DatosArticulo.NPlantillaProduccion
                End If

                Dim dtArticulosCompuestos As New dsAplicacion.CombinacionesArticuloDataTable
                ' Each talla and color combination of the chosen article becomes its own grid row.
                dtArticulosCompuestos = DatosArticulo.AñadirCombinaciones(DatosArticulo.NArticulo)
                For Each Combinacion In dtArticulosCompuestos.Rows
                    Existe = False
                    For Each fila As DataGridViewRow In dgArticulos.Rows
                        ' A combination counts as a duplicate when a row has the same Tag, talla
                        ' and color. A duplicate only triggers a message, and the other
                        ' combinations are still inserted.
                        If fila.Tag = _dlgBuscadorArticulos.Codigo And fila.Cells(cTalla.Name).Value = Combinacion("Talla") And fila.Cells(cColor.Name).Value = Combinacion("Color") Then Existe = True
                    Next
                    If Existe = True Then
                        MsgBox("Atención: Ya se ha introducido la combinación del artículo " & _dlgBuscadorArticulos.Referencia & " - " & _dlgBuscadorArticulos.Nombre & " anteriormente", vbInformation)
                    Else
                        InsertarArticulo(_dlgBuscadorArticulos.Codigo, Combinacion("Talla"), Combinacion("Color"), CStr(Combinacion("Cantidad")), NPlantilla)
                    End If
                Next

                If DatosArticulo.Compuesto Then
                    If MsgBox("¿Desea añadir a la orden los artículos base que componen el artículo?", MsgBoxStyle.YesNo + vbInformation) = MsgBoxResult.Yes Then
                        'cargamos los artículos que componen el compuesto
                        dtDatos = DatosArticulo.CargarTablaArticulosBaseCompuesto
                        ' Sums the quantities of all combinations of the compound, e.g.
                        ' combinations of 3 and 1 give 4.
                        Dim CantidadCompuesto As Double = 0
                        For Each FilaCombinacion As DataRow In dtArticulosCompuestos.Rows
                            CantidadCompuesto += CDbl(TextoNumerico(FilaCombinacion("Cantidad")))
                        Next
                        For Each FilaDatosBase As DataRow In dtDatos.Rows
                            ' Reuses DatosArticulo, so from here on it holds the base article, and
                            ' the message on a duplicate names the base article.
                            DatosArticulo.CargarDatosDesdeColumna(FilaDatosBase("NArticuloC"), clsDatosArticulo.ColumnasDatos.NArticulo)
                            If DatosArticulo.NPlantillaProduccion = 0 Then
                                Dim _dlgSeleccionPlantilla As New dlgSeleccionPlantillaProduccion
                                _dlgSeleccionPlantilla.Owner = Me
                                _dlgSeleccionPlantilla.ShowDialog()
                                If _dlgSeleccionPlantilla.OK Then
                                    NPlantilla = _dlgSeleccionPlantilla.NPlantillaProduccion
                                Else
                                    ' Cancelling the template choice here skips only this base
                                    ' article. The loop goes on with the rest.
                                    Continue For
                                End If
                            Else
                                NPlantilla = DatosArticulo.NPlantillaProduccion
                            End If

                            Existe = False
                            For Each fila As DataGridViewRow In dgArticulos.Rows
                                If fila.Tag = FilaDatosBase("NArticuloC") And fila.Cells(cTalla.Name).Value = FilaDatosBase("Talla") And fila.Cells(cColor.Name).Value = FilaDatosBase("Color") Then Existe = True
                            Next
                            If Existe = True Then
                                MsgBox("Atención: Ya se ha introducido la combinación del artículo " & DatosArticulo.Referencia & " - " & DatosArticulo.Nombre & " anteriormente", vbInformation)
                            Else
                                ' Each base article's quantity is its quantity per compound times
                                ' the compound's total quantity, e.g. 2.5 per unit × 4 units = 10.
                                InsertarArticulo(FilaDatosBase("NArticuloC"), FilaDatosBase("Talla"), FilaDatosBase("Color"), CStr(CantidadCompuesto * CDbl(TextoNumerico(FilaDatosBase("Cantidad")))), NPlantilla)
                            End If
                        Next
                    End If
                End If
            End If
            ' Selection moves to the last grid row, which is the last one inserted when any was
            ' added. This step also runs when the article code loaded no article.
            dgArticulos.ClearSelection()
            If dgArticulos.Rows.Count > 0 Then
                dgArticulos.Rows(dgArticulos.Rows.Count - 1).Selected = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds one grid row from the article data for the given talla and color. The row index is
    ''' also the line id that CargarPlantilla passes to Orden.
    ''' </summary>
    Private Sub InsertarArticulo(ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, ByVal Cantidad As Double, ByVal NPlantillaProduccion As Integer)
        Dim DatosArticulo As New clsDatosArticulo
        DatosArticulo.CargarDatosDesdeColumna(NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, , Talla, Color)

        Dim indice As Integer = dgArticulos.Rows.Add()
        ' The article number in Tag is what the duplicate checks in btnAñadirArticulo_Click
        ' compare against.
        dgArticulos.Rows(indice).Tag = DatosArticulo.NArticulo
        dgArticulos.Rows(indice).Cells(cReferencia.Index).Value = DatosArticulo.Referencia
        dgArticulos.Rows(indice).Cells(cArticulo.Index).Value = DatosArticulo.Nombre
        dgArticulos.Rows(indice).Cells(cTalla.Index).Value = DatosArticulo.Talla
        dgArticulos.Rows(indice).Cells(cColor.Index).Value = DatosArticulo.Color
        dgArticulos.Rows(indice).Cells(cCantidad.Index).Value = Cantidad
        dgArticulos.Rows(indice).Cells(CMedida.Index).Value = DatosArticulo.NMedidaProduccionDefecto
        dgArticulos.Rows(indice).Cells(cCantidadMedida.Index).Value = DatosArticulo.CantidadMedidaProduccionDefecto
        ' Quantity to produce is the default production measure quantity times the ordered
        ' quantity, e.g. 0.5 × 10 = 5.
        dgArticulos.Rows(indice).Cells(cCantidadProducir.Index).Value = CDbl(DatosArticulo.CantidadMedidaProduccionDefecto) * Cantidad
        dgArticulos.Rows(indice).Cells(cPlantilla.Index).Value = NPlantillaProduccion

        dgArticulos.Rows(indice).Cells(cControlarLotes.Index).Value = DatosArticulo.ControlLotes
        ' Articles without lot control get a yellow read-only lot cell. Lot-controlled articles
        ' get a new lot number for the current order.
        If Not DatosArticulo.ControlLotes Then
            dgArticulos.Rows(indice).Cells(cNLote.Index).Style.BackColor = System.Drawing.Color.LightYellow
            dgArticulos.Rows(indice).Cells(cNLote.Index).ReadOnly = True
        Else
            dgArticulos.Rows(indice).Cells(cNLote.Index).Value = clsOrdenProduccion.ObtenerNuevoLote(Orden.NOrden)
        End If

        ValidarDatosFilaArticulo(indice)
        CargarPlantilla(indice, NPlantillaProduccion, DatosArticulo.NArticulo, DatosArticulo.Talla, DatosArticulo.Color, Cantidad)
    End Sub

    ''' <summary>
    ''' Loads the template data into Orden for this line in a fixed sequence: parameters, machines,
    ''' processes (which also take the client number in txtNCliente), balance levels, then raw
    ''' materials for the given quantity. Afterwards the detail grids are refreshed for the line,
    ''' and it becomes the selected article line.
    ''' </summary>
    Private Sub CargarPlantilla(ByVal IDLinea As Integer, ByVal NPlantillaProduccion As Integer, ByVal NArticulo As Integer, ByVal Talla As String, ByVal Color As String, ByVal Cantidad As Double)
        Orden.AñadirParametrosArticulo(IDLinea, NPlantillaProduccion)
        Orden.AñadirMaquinasArticulo(IDLinea, NPlantillaProduccion)
        Orden.AñadirProcesosArticulo(IDLinea, NPlantillaProduccion, txtNCliente.Text, NArticulo, Talla, Color)
        Orden.AñadirNivelSaldoArticulo(IDLinea, NPlantillaProduccion, NArticulo, Talla, Color)
        Orden.AñadirMateriasPrimasArticulo(IDLinea, NPlantillaProduccion, NArticulo, Talla, Color, Cantidad)

        MostrarMateriasPrimas(IDLinea)
        MostrarProcesos(CStr(IDLinea))
        MostrarNivelesSaldo(IDLinea)

        FilaArticuloSeleccionado = IDLinea
    End Sub

    ''' <summary>
    ''' Removal is refused when the order's state is above 0, which the message treats as in
    ''' production. Only the first selected row is removed.
    ''' </summary>
    Private Sub btnEliminarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If clsOrdenProduccion.ObtenerEstadoOrden(NOrdenCargar) > 0 Then
            MsgBox("Atención: No se puede eliminar un artículo de una orden en fabricación", MsgBoxStyle.Information)
            Exit Sub
        End If
        If dgArticulos.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else
            dgArticulos.Rows.Remove(dgArticulos.SelectedRows(0))
            ' Selects the first remaining row, or empties the four detail grids when no article
            ' rows are left.
            If dgArticulos.Rows.Count > 0 Then
                dgArticulos.Rows(0).Selected = True
            Else
                LimpiarTablasDetalle()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Clears only the detail grids on screen; it does not change the data held in Orden.
    ''' </summary>
    Private Sub LimpiarTablasDetalle()
        dgParametros.Rows.Clear()
        dgNivelesSaldo.Rows.Clear()
        dgFasesProceso.Rows.Clear()
        dgMateriasPrimasArticulos.Rows.Clear()
    End Sub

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

    ''' <summary>
    ''' Enables the form for editing and puts the cursor in the description box.
    ''' </summary>
    Sub Modificar()
        Habilitar(True)
        txtDescripcion.Focus()
    End Sub

End Class
