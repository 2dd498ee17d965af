' Runs a raw-material stock count on screen: it opens a new count, loads an existing one, edits
' recounts and confirmations per article, location, color and lot, and then finalizes, cancels or
' closes the count. The text of lbEstado ("", "PENDIENTE" or "FINALIZADO") is the form's state,
' and Habilitar reads it to set buttons and columns, so ActualizarDatosControles or Limpiar must
' set that label before Habilitar runs. CargarTabla rebuilds the grid from
' clsInventarioMateriasPrimas using filters built from the location combos and article boxes.
' Timer1 polls through the BackgroundWorker for movements made after confirmation, and Timer2
' turns typing in the filter boxes into one reload.
Imports System.Windows
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine

Public Class frmInventarioMateriasPrimas
    ''' <summary>
    ''' The count being shown; Nothing when none is loaded, in which case CargarTabla does nothing
    ''' and the print, cancel and finalize actions cannot work.
    ''' </summary>
    Dim Inventario As clsInventarioMateriasPrimas
    ''' <summary>
    ''' Kept so that CellEndEdit can remove the TextChanged handler added in EditingControlShowing;
    ''' without the removal, handlers would pile up on the grid's reused editing control.
    ''' </summary>
    Dim EditingControlTexto As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' True while CargarTabla clears and refills the grid, so CellEndEdit does not write loaded
    ''' values back to the inventory.
    ''' </summary>
    Dim bloqueovalidacion As Boolean

    ''' <summary>
    ''' Each shortcut acts only when its toolbar button is enabled and visible, so keys obey the
    ''' same state that Habilitar sets on the buttons.
    ''' </summary>
    Private Sub frmInventarioMateriasPrimas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim btn As ToolStripButton = Nothing
        Select Case e.KeyCode
            Case Keys.F2
                btn = btnNuevo
                If Not btn Is Nothing Then
                    If btn.Enabled And btn.Visible Then
                        Nuevo()
                    End If
                End If
            Case Keys.Escape
                btn = btnCerrar
                If Not btn Is Nothing Then
                    If btn.Enabled And btn.Visible Then
                        Me.Close()
                    End If
                End If
            Case Keys.F5
                btn = btnBuscar
                If Not btn Is Nothing Then
                    If btn.Enabled And btn.Visible Then
                        btnBuscar.PerformClick()
                    End If
                End If
            Case Keys.F6
                btn = btnImprimir
                If Not btn Is Nothing Then
                    If btn.Enabled And btn.Visible Then
                        btnImprimir.PerformClick()
                    End If
                End If
            Case Keys.Enter
                ' Enter inside txtObservaciones is left to that box; everywhere else it is passed
                ' to SendEnter.
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                SendEnter(Me)
        End Select
    End Sub

    ''' <summary>
    ''' Habilitar changes controls only when lbEstado holds one of its three states, so the explicit
    ''' disables after it keep the count actions and printing off until a count is loaded.
    ''' </summary>
    Private Sub frmInventarioMateriasPrimas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarConfiguracionModulos()

        CargarAlmacenes()

        ' NullValue gives the link caption to cells in this column that have no value.
        cVerMovimientos.DefaultCellStyle.NullValue = "Ver Movim."

        Habilitar(False)

        btnCerrarInventario.Enabled = False
        btnCancelarInventario.Enabled = False
        btnFinalizarInventario.Enabled = False
        btnImprimir.Enabled = False

    End Sub

    ''' <summary>
    ''' The lot column is visible only when lot control is switched on in ModuloComun.
    ''' </summary>
    Private Sub CargarConfiguracionModulos()

        If ModuloComun.ModuloControlLotes Then
            cNLote.Visible = True
        Else
            cNLote.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' DataSource is assigned last, so when the combo raises SelectedIndexChanged, SelectedValue
    ''' already means NAlmacen for the CargarPasillos cascade.
    ''' </summary>
    Private Sub CargarAlmacenes()
        Dim T As New DataTable
        ConsultaSQL("SELECT NAlmacen,Nombre FROM Almacenes Order By NAlmacen", T, -1)
        cbAlmacen.ValueMember = "NAlmacen"
        cbAlmacen.DisplayMember = "Nombre"
        cbAlmacen.DataSource = T
    End Sub


    ''' <summary>
    ''' The control box is removed again on every resize.
    ''' </summary>
    Private Sub frmInventarioMateriasPrimas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        ControlBox = False
    End Sub

    ''' <summary>
    ''' Both timers are stopped first so no tick starts a background check or a reload while the
    ''' form closes.
    ''' </summary>
    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Timer1.Enabled = False
        Timer1.Stop()

        Timer2.Enabled = False
        Timer2.Stop()

        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        Timer1.Enabled = False
        Timer1.Stop()

        Nuevo()
    End Sub


    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Modificar()
    End Sub

    Sub Modificar()
        Habilitar(True)
    End Sub

    ''' <summary>
    ''' In FINALIZADO the count is read-only unless activo, price and amount replace the movement
    ''' columns, and the summary panel shows; in PENDIENTE activo is ignored, editing is always on
    ''' and Nuevo, Buscar and Cerrar are off, so a pending count must be finalized, cancelled or
    ''' closed first; with an empty state everything is read-only; any other text leaves the
    ''' controls untouched.
    ''' </summary>
    Private Sub Habilitar(ByVal activo As Boolean)
        If lbEstado.Text = "FINALIZADO" Then
            btnNuevo.Enabled = True
            btnBuscar.Enabled = True
            btnImprimir.Enabled = True
            btnCerrar.Enabled = True

            btnCancelarInventario.Enabled = activo
            btnFinalizarInventario.Enabled = activo
            btnCerrarInventario.Enabled = activo


            cCantidad.ReadOnly = Not activo
            cConfirmado.ReadOnly = Not activo

            cPrecio.Visible = True
            cImporte.Visible = True
            cMovimientos.Visible = False
            cVerMovimientos.Visible = False
            cStockActual.HeaderText = "Stock Inventario"

            btnAñadirRegistro.Enabled = activo
            btnEliminarRegistro.Enabled = activo
            btnEliminarPtesConfirmar.Enabled = activo

            ' Full-row selection in a finished count; btnEliminarRegistro works on SelectedRows.
            Tabla.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            pResumen.Visible = True

        ElseIf lbEstado.Text = "PENDIENTE" Then
            btnNuevo.Enabled = False
            btnBuscar.Enabled = False
            btnImprimir.Enabled = True
            btnCerrar.Enabled = False

            btnCancelarInventario.Enabled = True
            btnFinalizarInventario.Enabled = True
            btnCerrarInventario.Enabled = True

            cCantidad.ReadOnly = False
            cConfirmado.ReadOnly = False
            cPrecio.Visible = False
            cImporte.Visible = False

            cMovimientos.Visible = True
            cVerMovimientos.Visible = True
            cStockActual.HeaderText = "Stock Actual"

            btnAñadirRegistro.Enabled = True
            btnEliminarRegistro.Enabled = True
            btnEliminarPtesConfirmar.Enabled = True

            ' While pending, clicking a cell selects only the cell so it can be edited; whole rows
            ' for deletion are selected through the row header.
            Tabla.SelectionMode = DataGridViewSelectionMode.RowHeaderSelect

            pResumen.Visible = False


        ElseIf lbEstado.Text = "" Then
            btnNuevo.Enabled = True
            btnBuscar.Enabled = True
            btnImprimir.Enabled = True
            btnCerrar.Enabled = True

            btnCancelarInventario.Enabled = False
            btnFinalizarInventario.Enabled = False
            btnCerrarInventario.Enabled = False

            cCantidad.ReadOnly = True
            cConfirmado.ReadOnly = True

            cPrecio.Visible = False
            cImporte.Visible = False
            cMovimientos.Visible = True
            cVerMovimientos.Visible = True
            cStockActual.HeaderText = "Stock Actual"


            btnAñadirRegistro.Enabled = False
            btnEliminarRegistro.Enabled = False
            btnEliminarPtesConfirmar.Enabled = False

            Tabla.SelectionMode = DataGridViewSelectionMode.FullRowSelect

            pResumen.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' A second active count is refused. After the new object is created, ActualizarDatosControles
    ''' sets lbEstado to PENDIENTE, so Habilitar(True) turns on editing, and Timer1 starts the
    ''' movement polling.
    ''' </summary>
    Private Sub Nuevo()
        If clsInventarioMateriasPrimas.ComprobarInventarioActivo Then
            MsgBox("Atención: ya existe un invenario activo, debe finalizarlo para poder crear uno nuevo", MsgBoxStyle.Information)
            Exit Sub
        End If
        btnBuscar.Enabled = True
        Limpiar()
        Me.Inventario = New clsInventarioMateriasPrimas

        ActualizarDatosControles()

        Habilitar(True)
        Timer1.Enabled = True
        Timer1.Start()

    End Sub

    ''' <summary>
    ''' Copies the header fields into labels. The closing date is formatted only when Finalizado is
    ''' set. lbEstado and its color come from Finalizado, which fixes the branch taken by the next
    ''' Habilitar. The grid is reloaded at the end.
    ''' </summary>
    Private Sub ActualizarDatosControles()
        lbCodigo.Text = Me.Inventario.NInventario
        lbFechaApertura.Text = Format(Me.Inventario.FechaApertura, "dd/MM/yyyy HH:mm")
        If Me.Inventario.Finalizado Then
            lbFechaCierre.Text = Format(CDate(Me.Inventario.FechaCierre), "dd/MM/yyyy HH:mm")
        Else
            lbFechaCierre.Text = ""
        End If
        lbEstado.Text = IIf(Me.Inventario.Finalizado, "FINALIZADO", "PENDIENTE")
        lbEstado.BackColor = IIf(Me.Inventario.Finalizado, Drawing.Color.LightGreen, Drawing.Color.LightSalmon)

        CargarTabla()
    End Sub

    ''' <summary>
    ''' Location filters nest: a deeper level applies only when the one above is not 0, the blank
    ''' "all" entry the combos start with. Example: warehouse 1, aisle 3, row 0 gives " AND
    ''' StockUbicacionMP.NAlmacen='1' AND StockUbicacionMP.NPasillo='3'", and any height choice is
    ''' ignored. Unset strings concatenate as empty. condTalla carries the Hilera filter and
    ''' condArticulo the Altura filter.
    ''' </summary>
    Private Sub CargarTabla()
        Dim condAlmacen As String, condUbicacion As String, condTalla As String, condArticulo As String, condNombre As String, condConfirmado As String, condReferencia As String
        Dim T As New dsAplicacion.DetalleInventarioMateriasPrimasDataTable
        If IsNothing(Me.Inventario) Then Exit Sub

        If chUbicacion.Checked Then
            condAlmacen = " AND StockUbicacionMP.NAlmacen='" & cbAlmacen.SelectedValue & "'"
            If cbPasillo.SelectedValue > 0 Then
                condUbicacion = " AND StockUbicacionMP.NPasillo='" & cbPasillo.SelectedValue & "'"
                If cbHilera.SelectedValue > 0 Then
                    condTalla = " AND StockUbicacionMP.Hilera='" & cbHilera.SelectedValue & "'"
                    If cbAltura.SelectedValue > 0 Then
                        condArticulo = " AND StockUbicacionMP.Altura='" & cbAltura.SelectedValue & "'"
                    End If
                End If
            End If
        End If
        If chArticulo.Checked Then
            ' Quotes are doubled before the text is placed in the LIKE pattern; an empty box gives
            ' '%%', which does not narrow the match.
            condReferencia = " AND MateriasPrimas.Referencia LIKE '%" & Replace(txtReferencia.Text, "'", "''") & "%'"
            condNombre = " AND MateriasPrimas.Nombre LIKE '%" & Replace(txtArticulo.Text, "'", "''") & "%'"

        End If
        ' A finished count lists only confirmed lines.
        If Me.Inventario.Finalizado Then
            condConfirmado = " AND Confirmado=1"
        End If

        Dim Condicion As String = condAlmacen & condUbicacion & condTalla & condArticulo & condReferencia & condNombre & condConfirmado

        ' The grid is hidden and the progress panel shown while rows are added one by one.
        pProgreso.Visible = True
        Tabla.Visible = False
        T = Me.Inventario.CargarTablaInventario(Condicion)
        bloqueovalidacion = True
        Tabla.Rows.Clear()

        BarraProgreso.Value = 0
        BarraProgreso.Maximum = T.Rows.Count
        Dim Total As Decimal

        For Each r As dsAplicacion.DetalleInventarioMateriasPrimasRow In T.Rows
            ' A zero recount or zero movement is shown as a blank cell, and TextoNumerico later
            ' reads a blank as 0. The amount is CosteMedio times CantidadActual, e.g. 2.5 × 4
            ' shown as "10.00". The price uses the purchase decimal format.
            Tabla.Rows.Add(r.Ubicacion, r.NMateriaPrima, r.Referencia, r.Articulo, r.Color, r.NLote, r.CantidadApertura, _
                            IIf(r.CantidadRecuento = 0, "", r.CantidadRecuento), _
                            IIf(r.CantidadMovimientos = 0, "", r.CantidadMovimientos), _
                            "Ver Movim.", r.CantidadActual, r.Confirmado, Format(r.CosteMedio, Aplicacion.Decimales.DecimCompra), Format(r.CosteMedio * r.CantidadActual, "0.00"))

            If r.Confirmado Then Tabla.Rows(Tabla.Rows.Count - 1).DefaultCellStyle.BackColor = Drawing.Color.LightGreen

            ' Guards Value against passing Maximum, which the ProgressBar would reject.
            If BarraProgreso.Value < BarraProgreso.Maximum Then
                BarraProgreso.Value = BarraProgreso.Value + 1
            End If
            ' The total adds unrounded products, so it can differ by cents from the sum of the
            ' rounded amount cells.
            Total = Total + r.CosteMedio * r.CantidadActual
            BarraProgreso.Refresh()
        Next

        lbTotal.Text = Format(Total, "0.00")
        bloqueovalidacion = False
        pProgreso.Visible = False
        Tabla.Visible = True
        ' The reload is already done, so a pending Timer2 tick is cancelled to avoid a second one.
        Timer2.Enabled = False
        Timer2.Stop()
    End Sub

    ''' <summary>
    ''' Unchecking the two filter boxes fires their CheckedChanged handlers, which call CargarTabla.
    ''' Setting lbEstado to "" makes the next Habilitar use the read-only empty state.
    ''' </summary>
    Private Sub Limpiar()
        lbCodigo.Text = ""
        lbFechaApertura.Text = ""
        lbFechaCierre.Text = ""
        lbEstado.Text = ""
        lbEstado.BackColor = Drawing.Color.LightYellow

        chUbicacion.Checked = False
        chArticulo.Checked = False

        Tabla.Rows.Clear()


    End Sub

    ''' <summary>
    ''' Shows or hides the location panel and reloads with or without the location conditions.
    ''' </summary>
    Private Sub chUbicacion_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chUbicacion.CheckedChanged
        If chUbicacion.Checked Then
            pUbicacion.Visible = True
        Else
            pUbicacion.Visible = False
        End If
        CargarTabla()
    End Sub

    ''' <summary>
    ''' An empty Codigo means no count was picked. Habilitar(False) makes a finished count
    ''' read-only, but a pending count opens editable because that branch ignores activo.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim buscador As New dlgBuscador
        buscador.TipoBuscador = dlgBuscador.Buscadores.InventariosMateriasPrimas
        buscador.Owner = Me
        buscador.ShowDialog()
        If buscador.Codigo <> "" Then
            Me.Inventario = New clsInventarioMateriasPrimas(buscador.Codigo)

            ActualizarDatosControles()
            Habilitar(False)
            Timer1.Enabled = True
            Timer1.Start()

        End If
    End Sub

    ''' <summary>
    ''' Header clicks (RowIndex −1) are ignored. Ubicacion is split on "-" into warehouse, aisle,
    ''' row and height, e.g. "1-3-2-4" gives 1, 3, 2 and 4.
    ''' </summary>
    Private Sub Tabla_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellClick
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = cVerMovimientos.Index Then

            Dim dlgVer As New dlgVerMovimientosInventario
            dlgVer.TipoProducto = 2

            Dim buscarArray As String = Tabla.Item(cUbicacion.Name, e.RowIndex).Value.ToString()
            Dim resultArray() As String = buscarArray.Split("-")

            dlgVer.NInventario = Me.Inventario.NInventario
            dlgVer.NArticulo = Tabla.Item(cNArticulo.Name, e.RowIndex).Value
            dlgVer.Color = Tabla.Item(cColor.Name, e.RowIndex).Value
            dlgVer.NLote = Tabla.Item(cNLote.Name, e.RowIndex).Value
            dlgVer.NAlmacen = resultArray(0)
            dlgVer.NPasillo = resultArray(1)
            dlgVer.Hilera = resultArray(2)
            dlgVer.Altura = resultArray(3)
            dlgVer.TipoProducto = 1

            dlgVer.Owner = Me
            dlgVer.ShowDialog()

        End If
    End Sub
    ''' <summary>
    ''' Order matters: the edit is saved first (a blank quantity is saved as 0), then the row color
    ''' follows Confirmado, then stock is read again from clsMateriasPrimas.StockMateria and, for a
    ''' confirmed line, copied into the quantity cell. Movements are blanked until the next poll
    ''' fills them. Typing a quantity confirms the line automatically.
    ''' </summary>
    Private Sub Tabla_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellEndEdit
        If bloqueovalidacion Then Exit Sub
        If Not EditingControlTexto Is Nothing Then RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
        If e.ColumnIndex = cCantidad.Index Then
            If CStr(Tabla.Item(cCantidad.Index, e.RowIndex).Value) <> "" Then
                Tabla.Item(cConfirmado.Index, e.RowIndex).Value = True
            End If
        End If

        If e.ColumnIndex = cCantidad.Index Or e.ColumnIndex = cConfirmado.Index Then
            Dim buscarArray As String = Tabla.Item(cUbicacion.Name, e.RowIndex).Value.ToString()
            Dim resultArray() As String = buscarArray.Split("-")
            Dim NAlmacen As String = resultArray(0)
            Dim NPas As Integer = resultArray(1)
            Dim Hile As Integer = resultArray(2)
            Dim Altu As Integer = resultArray(3)
            Me.Inventario.ActualizarCantidadRecuento(Tabla.Item(cNArticulo.Name, e.RowIndex).Value, Tabla.Item(cUbicacion.Name, e.RowIndex).Value, Tabla.Item(cColor.Name, e.RowIndex).Value, Tabla.Item(cNLote.Name, e.RowIndex).Value, CDec(TextoNumerico(Tabla.Item(cCantidad.Name, e.RowIndex).Value, "0", -1, False)), Tabla.Item(cConfirmado.Name, e.RowIndex).Value)

            If Tabla.Item(cConfirmado.Name, e.RowIndex).Value Then
                Tabla.Rows(e.RowIndex).DefaultCellStyle.BackColor = Drawing.Color.LightGreen
            ElseIf Tabla.Item(cConfirmado.Name, e.RowIndex).Value = False Then
                Tabla.Rows(e.RowIndex).DefaultCellStyle.BackColor = Drawing.Color.White
            End If

            Tabla.Item(cStockActual.Name, e.RowIndex).Value = clsMateriasPrimas.StockMateria(Tabla.Item(cNArticulo.Name, e.RowIndex).Value, Tabla.Item(cColor.Name, e.RowIndex).Value, NAlmacen, NPas, Hile, Altu, Tabla.Item(cNLote.Name, e.RowIndex).Value)
            If Tabla.Item(cConfirmado.Index, e.RowIndex).Value Then
                Tabla.Item(cCantidad.Name, e.RowIndex).Value = Tabla.Item(cStockActual.Name, e.RowIndex).Value
            End If
            Tabla.Item(cMovimientos.Name, e.RowIndex).Value = ""
        End If

    End Sub

    Private Sub Tabla_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellValidated

    End Sub

    ''' <summary>
    ''' Only the quantity column gets the numeric handler, chosen by the first selected cell;
    ''' autocomplete is turned off for it.
    ''' </summary>
    Private Sub Tabla_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Tabla.EditingControlShowing
        If Tabla.SelectedCells.Count <= 0 Then Exit Sub

        Dim selectedcolumn As String = Tabla.Columns(Tabla.SelectedCells.Item(0).ColumnIndex).Name()
        If selectedcolumn = cCantidad.Name Then
            EditingControlTexto = DirectCast(e.Control, DataGridViewTextBoxEditingControl)
            EditingControlTexto.AutoCompleteMode = AutoCompleteMode.None
            AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
        End If
    End Sub

    ''' <summary>
    ''' Each change to the text in the quantity editor is passed to FormatoTextBox with 6.
    ''' </summary>
    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        FormatoTextBox(sender, 6)
    End Sub


    ''' <summary>
    ''' After CancelarInventario the form drops the count and returns to the empty read-only state.
    ''' Printing and polling stop because both read Me.Inventario.
    ''' </summary>
    Private Sub btnCancelarInventario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelarInventario.Click
        If MsgBox("Atención: Se va a cancelar el inventario actual, esto implica que el stock se regularizará a fecha de apertura del inventario ¿Desea continuar con la cancelación?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Inventario.CancelarInventario()
            Me.Inventario = Nothing
            Limpiar()
            Habilitar(False)
            btnImprimir.Enabled = False
            Timer1.Enabled = False
            Timer1.Stop()
        End If
    End Sub

    ''' <summary>
    ''' The count is read again by its number after FinalizarInventario, so Finalizado and
    ''' FechaCierre reflect the stored state. The argument is read from the old object before the
    ''' reassignment. Polling stops because finished counts hide the movement columns.
    ''' </summary>
    Private Sub btnFinalizarInventario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinalizarInventario.Click
        If MsgBox("¿Desea finalizar el inventario actual?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Me.Inventario.FinalizarInventario()
            Me.Inventario = New clsInventarioMateriasPrimas(Me.Inventario.NInventario)
            ActualizarDatosControles()
            Habilitar(False)
            Timer1.Enabled = False
            Timer1.Stop()
        End If
    End Sub

    Private Sub cbAlmacen_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAlmacen.SelectedIndexChanged
        CargarPasillos()
    End Sub

    ''' <summary>
    ''' Each location list starts with code 0 and a blank text meaning "all", kept first by ORDER BY
    ''' Codigo. Assigning DataSource moves on to the next level: warehouse, then aisle, then row,
    ''' then height, then CargarTabla.
    ''' </summary>
    Private Sub CargarPasillos()
        Dim T As New DataTable
        ConsultaSQL("SELECT 0 AS Codigo, '' AS NPasillo UNION SELECT DISTINCT NPasillo AS Codigo, cast(NPasillo as varchar) AS NPasillo FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' ORDER BY Codigo", T, -1)
        cbPasillo.ValueMember = "Codigo"
        cbPasillo.DisplayMember = "NPasillo"
        cbPasillo.DataSource = T
    End Sub

    Private Sub cbPasillo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPasillo.SelectedIndexChanged
        CargarHileras()
    End Sub

    Private Sub CargarHileras()
        Dim T As New DataTable
        ConsultaSQL("SELECT 0 AS Codigo, '' AS Hilera UNION SELECT DISTINCT Hilera AS Codigo, cast(Hilera as varchar) AS Hilera FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' AND NPasillo='" & cbPasillo.SelectedValue & "' ORDER BY Codigo", T, -1)
        cbHilera.DisplayMember = "Hilera"
        cbHilera.ValueMember = "Codigo"
        cbHilera.DataSource = T
    End Sub

    Private Sub cbHilera_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbHilera.SelectedIndexChanged
        CargarAlturas()
    End Sub

    Private Sub CargarAlturas()
        Dim T As New DataTable
        ConsultaSQL("SELECT 0 AS Codigo, '' AS Altura UNION SELECT DISTINCT Altura AS Codigo, cast(Altura as varchar) AS Altura FROM Alturas Where NAlmacen='" & cbAlmacen.SelectedValue & "' AND NPasillo='" & cbPasillo.SelectedValue & "' AND Hilera='" & cbHilera.SelectedValue & "' ORDER BY Codigo", T, -1)
        cbAltura.DisplayMember = "Altura"
        cbAltura.ValueMember = "Codigo"
        cbAltura.DataSource = T
    End Sub

    ''' <summary>
    ''' Height is the last level of the cascade, so a change at any level ends here in a single grid
    ''' reload.
    ''' </summary>
    Private Sub cbAltura_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbAltura.SelectedIndexChanged
        CargarTabla()
    End Sub

    ''' <summary>
    ''' Typing only turns Timer2 on; the reload runs in its one-shot tick, so several keystrokes
    ''' before the tick cause one CargarTabla instead of one per character.
    ''' </summary>
    Private Sub txtArticulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtArticulo.TextChanged
        Timer2.Enabled = True
        Timer2.Start()
    End Sub

    Private Sub chArticulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chArticulo.CheckedChanged
        If chArticulo.Checked Then
            pArticulo.Visible = True
        Else
            pArticulo.Visible = False
        End If
        CargarTabla()
    End Sub

    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        Timer2.Enabled = True
        Timer2.Start()
    End Sub

    ''' <summary>
    ''' Filling both boxes raises their TextChanged handlers, which turn on Timer2 for the reload.
    ''' </summary>
    Private Sub btnBuscarArticulo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarArticulo.Click
        Dim dlg As New dlgBuscador
        Dim ds As New DataSet
        dlg.Owner = Me

        dlg.TipoBuscador = dlgBuscador.Buscadores.MateriasPrimas
        dlg.ShowDialog()
        If dlg.Codigo <> "" Then
            txtReferencia.Text = dlg.Referencia
            txtArticulo.Text = dlg.Nombre
        End If

    End Sub

    Private Sub btnAñadirRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirRegistro.Click

    End Sub

    ''' <summary>
    ''' The timer is held while the worker starts, and a check is skipped if the previous one is
    ''' still running, so only one movement query runs at a time.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Timer1.Stop()
        If Not bw.IsBusy Then
            bw.RunWorkerAsync()
        End If
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' Only detaches the form from the count; no method of the inventory is called, so the count
    ''' itself is left as it is.
    ''' </summary>
    Private Sub btnCerrarInventario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrarInventario.Click
        Me.Inventario = Nothing
        Limpiar()
        Habilitar(False)
        btnImprimir.Enabled = False
        Timer1.Enabled = False
        Timer1.Stop()
    End Sub

    ''' <summary>
    ''' One-shot: the timer turns itself off before reloading.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Timer2.Enabled = False
        Timer2.Stop()
        CargarTabla()
    End Sub

    ''' <summary>
    ''' Report rows come from the grid as currently filtered. A pending count prints the opening
    ''' stock; a finished one prints the counted stock, price and amount on the valued report. The
    ''' inventory number goes into the conditions row.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        Dim DataSetImp As New DataSetImp
        DataSetImp.CondicionesListado.AddCondicionesListadoRow(Me.Inventario.NInventario, "", "", "", "")
        If Not Me.Inventario.Finalizado Then
            For Each r As DataGridViewRow In Tabla.Rows
                DataSetImp.Stock.AddStockRow(r.Cells(cNArticulo.Name).Value, r.Cells(cReferencia.Name).Value, r.Cells(cArticulo.Name).Value, r.Cells(cColor.Name).Value, "", "", "", CDec(TextoNumerico(r.Cells(cStockApertura.Name).Value, "0", -1, False)), "", "", "", "", "", 0, "", "", r.Cells(cUbicacion.Name).Value)
            Next
        Else
            For Each r As DataGridViewRow In Tabla.Rows
                DataSetImp.Stock.AddStockRow(r.Cells(cNArticulo.Name).Value, r.Cells(cReferencia.Name).Value, r.Cells(cArticulo.Name).Value, r.Cells(cColor.Name).Value, "", "", "", CDec(TextoNumerico(r.Cells(cStockActual.Name).Value, "0", -1, False)), "", "", "", r.Cells(cPrecio.Name).Value, "", CDec(TextoNumerico(r.Cells(cImporte.Name).Value, "0", -1, False)), "", "", r.Cells(cUbicacion.Name).Value)
            Next
        End If

        Dim dv As New dlgImprimir
        dv.Owner = Me
        If Not Me.Inventario.Finalizado Then
            Dim Listado As New Inventario
            Listado.SetDataSource(DataSetImp)
            dv.Impresora.ReportSource = Listado
            dv.Impresora.Refresh()
            dv.ShowDialog()
            ' The report source is cleared before the report is disposed, so the viewer does not
            ' keep a disposed document.
            dv.Impresora.ReportSource = Nothing
            Listado.Dispose()
        Else
            Dim Listado As New InventarioValorado
            Listado.SetDataSource(DataSetImp)
            dv.Impresora.ReportSource = Listado
            dv.Impresora.Refresh()
            dv.ShowDialog()
            dv.Impresora.ReportSource = Nothing
            Listado.Dispose()
        End If
        dv.Dispose()


    End Sub

    ''' <summary>
    ''' Runs on a worker thread and only runs the query; it reads Me.Inventario, which is why every
    ''' path that sets Inventario to Nothing stops Timer1 first.
    ''' </summary>
    Private Sub bw_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw.DoWork
        Dim T As New DataTable
        T = Me.Inventario.ComprobarMovimientosDespuesConfirmacion
        ' The grid is updated in bw_RunWorkerCompleted, on the UI thread.
        e.Result = T

    End Sub

    ''' <summary>
    ''' A failed check is dropped without touching the grid. Each row's movement cell is blanked,
    ''' then the first result with the same NMateriaPrima, Color, NLote and Ubicacion sets current
    ''' stock to recount plus movement, e.g. 10 + (−3) = 7, with −3 in the movement cell.
    ''' </summary>
    Private Sub bw_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bw.RunWorkerCompleted
        If Not e.Error Is Nothing Then Exit Sub
        Dim T As DataTable = CType(e.Result, DataTable)

        For Each r As DataGridViewRow In Tabla.Rows
            If CStr(r.Cells(cMovimientos.Name).Value) <> "" Then r.Cells(cMovimientos.Name).Value = ""
            For Each rr As DataRow In T.Rows
                If rr.Item("NMateriaPrima") = r.Cells(cNArticulo.Name).Value And rr.Item("Color") = r.Cells(cColor.Name).Value And rr.Item("NLote") = r.Cells(cNLote.Name).Value And rr.Item("Ubicacion") = r.Cells(cUbicacion.Name).Value Then
                    r.Cells(cStockActual.Name).Value = CDec(TextoNumerico(r.Cells(cCantidad.Name).Value, "0", -1, False)) + rr.Item("Mov")
                    r.Cells(cMovimientos.Name).Value = rr.Item("Mov")
                    Exit For
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Each selected row's location is split into its four parts for the delete. The grid is
    ''' reloaded once, after all deletes.
    ''' </summary>
    Private Sub btnEliminarRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarRegistro.Click
        If MsgBox("¿Desea eliminar los registros seleccionados?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each r As DataGridViewRow In Tabla.SelectedRows
                Dim buscarArray As String = r.Cells(cUbicacion.Name).Value.ToString()
                Dim resultArray() As String = buscarArray.Split("-")
                Me.Inventario.EliminarRegistroArticuloUbicacion(r.Cells(cNArticulo.Name).Value, r.Cells(cColor.Name).Value, resultArray(0), resultArray(1), resultArray(2), resultArray(3), r.Cells(cNLote.Name).Value)
            Next
            CargarTabla()
        End If
    End Sub

    ''' <summary>
    ''' Only rows whose Confirmado is False are deleted. The reload comes after the loop so the grid
    ''' is not rebuilt while it is being walked.
    ''' </summary>
    Private Sub btnEliminarPtesConfirmar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarPtesConfirmar.Click
        If MsgBox("¿Desea eliminar los registros pendientes de confirmar?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            For Each r As DataGridViewRow In Tabla.Rows
                If r.Cells(cConfirmado.Name).Value = False Then
                    Dim buscarArray As String = r.Cells(cUbicacion.Name).Value.ToString()
                    Dim resultArray() As String = buscarArray.Split("-")
                    Me.Inventario.EliminarRegistroArticuloUbicacion(r.Cells(cNArticulo.Name).Value, r.Cells(cColor.Name).Value, resultArray(0), resultArray(1), resultArray(2), resultArray(3), r.Cells(cNLote.Name).Value)
                End If
            Next
            CargarTabla()
        End If
    End Sub


    Private Sub Tabla_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick

    End Sub
End Class
