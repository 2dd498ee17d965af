' Drives the detail dialog for an incoming delivery note (albarán de entrada): keyboard shortcuts,
' the serial-port reader's lifecycle, filling the lookup combos and loading the initial data. On
' Load the form sets defaults and column visibility, fills the IVA, retention and series combos,
' then takes one of five loading paths chosen by the NAlbaran and NOrden values and the
' ProcedentePedido and ProcedenteAlbSalidaP flags. The combos must be filled before that path
' runs, because the loaders write series names and IVA types that come from them. The serial
' reader is opened on Activated, and TimerLectorPuertoSerie is started at the end of Load;
' FormClosing stops the timer and closes the port. Aplicacion.MostrarSeriesOcultas is toggled from
' the keyboard and read when the series list is built.
Partial Public Class dlgDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

#Region "Atributos"
#End Region

#Region "Formulario"

    ''' <summary>
    ''' Runs each time the form regains focus, so the serial reader is reopened if another window or
    ''' FormClosing left the port closed.
    ''' </summary>
    Private Sub dlgDetalleAlbaranEntrada_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If ModuloComun.Principal.PuertoSerie.IsOpen = False Then ModuloComun.Principal.IniciarLectorPuertoSerie()
    End Sub
    Private Sub dlgDetalleAlbaranEntrada_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The timer is stopped before the port is closed, so no further ticks occur once the port
        ' is shut below.
        TimerLectorPuertoSerie.Stop() 'Detiene el timer
        TimerLectorPuertoSerie.Enabled = False
        If ModuloComun.Principal.PuertoSerie.IsOpen Then 'Si el puerto serie esta abierto se cierra.
            ModuloComun.Principal.CerrarLectorPuertoSerie()
            ModuloComun.Principal.PuertoSerie.Close()
        End If
    End Sub

    ''' <summary>
    ''' Each shortcut acts only when its toolbar button is both enabled and visible, so a key never
    ''' does more than clicking the button could. F2 also asks GetAvailableName for the "Nuevo
    ''' Pedido" permission and does nothing when it is refused.
    ''' </summary>
    Private Sub dlgDetalleAlbaranEntrada_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles Me.KeyDown
        Dim TSBoton As ToolStripButton
        Dim AccesoDenegado As Boolean
        Select Case e.KeyCode
            Case Keys.F2
                TSBoton = btnNuevo
                If Not TSBoton Is Nothing Then
                    If TSBoton.Enabled = True And TSBoton.Visible = True Then
                        AccesoDenegado = Not ModuloComun.Principal.GetAvailableName("Nuevo Pedido")
                        If AccesoDenegado = True Then Exit Sub
                        Nuevo()
                    End If
                End If
            Case Keys.F3
                TSBoton = btnModificar
                If Not TSBoton Is Nothing Then
                    If TSBoton.Enabled = True And TSBoton.Visible = True Then
                        Modificar()
                    End If
                End If
            ' Escape cancels the current edit while btnCancelar is enabled; otherwise it closes
            ' the form, provided btnCerrar is enabled and visible.
            Case Keys.Escape
                If btnCancelar.Enabled = True Then
                    TSBoton = btnCancelar
                    If Not TSBoton Is Nothing Then
                        If TSBoton.Enabled = True And TSBoton.Visible = True Then
                            Cancelar()
                        End If
                    End If
                Else
                    TSBoton = btnCerrar
                    If Not TSBoton Is Nothing Then
                        If TSBoton.Enabled = True And TSBoton.Visible = True Then
                            Me.Close()
                        End If
                    End If
                End If
            Case Keys.F4
                TSBoton = btnGuardar
                If Not TSBoton Is Nothing Then
                    If TSBoton.Enabled = True And TSBoton.Visible = True Then
                        Guardar()
                    End If
                End If
            Case Keys.F5
                TSBoton = btnImprimir
                If Not TSBoton Is Nothing Then
                    If TSBoton.Enabled = True And TSBoton.Visible = True Then
                    End If
                End If
            Case Keys.F6
            Case Keys.Enter
                ' Enter is left alone inside txtObservaciones; anywhere else the form is passed to
                ' SendEnter.
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                SendEnter(Me)
            Case Keys.N And e.Alt And e.Control
                ' Flips whether hidden series are listed. The series combo is rebuilt only when
                ' NAlbaranAnt is empty; otherwise it keeps its current list.
                If Aplicacion.MostrarSeriesOcultas = True Then
                    Aplicacion.MostrarSeriesOcultas = False
                Else
                    Aplicacion.MostrarSeriesOcultas = True
                End If
                If NAlbaranAnt = "" Then
                    CargarComboSeries()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Marks Enter as handled everywhere except txtObservaciones, so the KeyDown handling above is
    ''' the only processing Enter gets.
    ''' </summary>
    Private Sub dlgDetalleAlbaranEntrada_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Me.KeyPress
        If e.KeyChar = Convert.ToChar(Keys.Enter) Then
            If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
            e.Handled = True
        End If
    End Sub

#End Region

#Region "Carga de Datos"

    ''' <summary>
    ''' Rebuilds cbSerie from SeriesAlbaranesEntrada, ordered by Serie, and selects the first entry
    ''' if any row came back.
    ''' </summary>
    Private Sub CargarComboSeries()
        Dim oDS As New DataSet
        Dim oRowSerie As DataRow
        Dim FiltroWhere As String
        ' When hidden series are shown, FiltroWhere stays Nothing and adds no text. Otherwise the
        ' query becomes "...WHERE 1=1  AND isnull(SeriesAlbaranesEntrada.OcultarSerie,0)=0 ORDER
        ' BY Serie", which drops rows whose OcultarSerie is non-zero and keeps those where it is
        ' null.
        If Aplicacion.MostrarSeriesOcultas = False Then FiltroWhere = " AND isnull(SeriesAlbaranesEntrada.OcultarSerie,0)=0"
        ConsultaSQL("SELECT * FROM SeriesAlbaranesEntrada WHERE 1=1 " & FiltroWhere & " ORDER BY Serie", oDS)
        cbSerie.Items.Clear()
        For Each oRowSerie In oDS.Tables(0).Rows
            cbSerie.Items.Add(oRowSerie("Serie"))
        Next
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
    End Sub

    Private Sub CargarCombos()
        Dim oDatos As New DataSet
        Dim oRowTipo As DataRow
        ' Predefinido DESC puts the predefined IVA type first. The same list feeds both the grid
        ' column cTipoIva and the header combo cbTipoIVA.
        ConsultaSQL("SELECT * FROM TiposIVA ORDER BY Predefinido DESC, NIVA", oDatos)
        For Each oRowTipo In oDatos.Tables(0).Rows
            cTipoIva.Items.Add(oRowTipo("Nombre"))
            cbTipoIVA.Items.Add(oRowTipo("Nombre"))
        Next
        If cTipoIva.Items.Count > 0 Then
            ' Making the first IVA type the column's NullValue means a new grid row shows the
            ' predefined type before any value is set.
            cTipoIva.DefaultCellStyle.NullValue = cTipoIva.Items(0)
            cbTipoIVA.SelectedIndex = 0
        End If
        ConsultaSQL("SELECT * FROM TiposRetencion ORDER BY NRetencion", oDatos)
        ' "<NINGUNO>" is added before the loop, so it is always item 0 and the count check below
        ' always passes.
        cbTipoRetencion.Items.Add("<NINGUNO>")
        For Each oRowTipo In oDatos.Tables(0).Rows
            cbTipoRetencion.Items.Add(oRowTipo("Nombre"))
        Next
        If cbTipoRetencion.Items.Count > 0 Then
            ' Shows the predefined retention type, or "<NINGUNO>" if its Nombre is null. With no
            ' predefined row, index 0 ("<NINGUNO>") is selected.
            ConsultaSQL("SELECT * FROM TiposRetencion WHERE Predefinido=1", oDatos)
            If oDatos.Tables(0).Rows.Count > 0 Then
                cbTipoRetencion.Text = ExtraeCampo(oDatos.Tables(0).Rows(0)("Nombre"), "<NINGUNO>", "dd/MM/yy")
            Else
                cbTipoRetencion.SelectedIndex = 0
            End If
        End If
    End Sub

    Private Sub CargarConfiguracion()
        ' The default per-line IVA setting for purchases is copied into both the checkbox and the
        ' working flag IvaXLineaCompras, so the two agree when the form opens.
        chIvaXLinea.Checked = IvaXLineaComprasDef
        IvaXLineaCompras = IvaXLineaComprasDef
    End Sub

    Private Sub CargaValoresPredeterminados()
        Dim odtDatos As New DataSet
        Dim Muestra As Boolean
        ' Only the first ConfiguracionGeneral row is read. Each Mostrar...Compras field shows or
        ' hides its grid column, and a null field counts as False. With no rows, every column
        ' keeps its designer visibility.
        ConsultaSQL("Select * from ConfiguracionGeneral", odtDatos)
        If odtDatos.Tables(0).Rows.Count > 0 Then
            Muestra = ExtraeCampo(odtDatos.Tables(0).Rows(0)("MostrarReferenciaCompras"), False, "dd/MM/yy")
            If Muestra = True Then
                cReferencia.Visible = True
            Else
                cReferencia.Visible = False
            End If
            Muestra = ExtraeCampo(odtDatos.Tables(0).Rows(0)("MostrarCodBarrasCompras"), False, "dd/MM/yy")
            If Muestra = True Then
                cCodBarras.Visible = True
            Else
                cCodBarras.Visible = False
            End If
            Muestra = ExtraeCampo(odtDatos.Tables(0).Rows(0)("MostrarCodBarras2Compras"), False, "dd/MM/yy")
            If Muestra = True Then
                cCodBarras2.Visible = True
            Else
                cCodBarras2.Visible = False
            End If
            Muestra = ExtraeCampo(odtDatos.Tables(0).Rows(0)("MostrarReferenciaClienteCompras"), False, "dd/MM/yy")
            If Muestra = True Then
                cReferenciaCliente.Visible = True
            Else
                cReferenciaCliente.Visible = False
            End If
            Muestra = ExtraeCampo(odtDatos.Tables(0).Rows(0)("MostrarCodBarrasClienteCompras"), False, "dd/MM/yy")
            If Muestra = True Then
                cCodBarrasCliente.Visible = True
            Else
                cCodBarrasCliente.Visible = False
            End If
            Muestra = ExtraeCampo(odtDatos.Tables(0).Rows(0)("MostrarReferenciaProveedorCompras"), False, "dd/MM/yy")
            If Muestra = True Then
                cReferenciaProveedor.Visible = True
            Else
                cReferenciaProveedor.Visible = False
            End If
            Muestra = ExtraeCampo(odtDatos.Tables(0).Rows(0)("MostrarCodBarrasProveedorCompras"), False, "dd/MM/yy")
            If Muestra = True Then
                cCodBarrasProveedor.Visible = True
            Else
                cCodBarrasProveedor.Visible = False
            End If
        End If
    End Sub

#End Region

#Region "Carga del formulario"

    Private Sub dlgDetalleAlbaranEntrada_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
    End Sub

    ''' <summary>
    ''' Step order matters: column visibility and configuration are set first, the totals labels
    ''' start at "0,00", and the combos are filled before any loader runs, since CargaDatosOrden
    ''' reads cTipoIva.Items(0).
    ''' </summary>
    Private Sub dlgDetalleAlbaranEntrada_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ConfiguracionVersionModulos()
        chValorado.Checked = True
        Bloquear(False)
        Habilitar(False)
        Call CargaValoresPredeterminados()
        Call CargarConfiguracion()
        DesBloqueo = True
        dtFecha.Value = Now.Date
        lbBase.Text = "0,00"
        lbBase2.Text = "0,00"
        lbImporteIVA.Text = "0,00"
        lbTotal.Text = "0,00"

        CargarCombos()
        CargarComboSeries()
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
        cbOrigenDefecto.SelectedIndex = 0

        ' A billed note cannot be modified; an archived one can be neither modified nor replaced
        ' with a new one, but printing stays enabled.
        If Facturado Then btnModificar.Enabled = False
        If Archivado Then
            btnModificar.Enabled = False
            btnNuevo.Enabled = False
            btnImprimir.Enabled = True
        End If
        ' Without a source order or outgoing note: empty NAlbaran and NOrden start a new note, an
        ' empty NAlbaran with a NOrden (e.g. NOrden="OP1") loads that production order, and
        ' anything else loads the existing note. With a source, the outgoing note takes precedence
        ' over the order.
        If ProcedentePedido = False And ProcedenteAlbSalidaP = False Then
            If NAlbaran = "" And NOrden = "" Then
                Nuevo()
            ElseIf NAlbaran = "" And NOrden <> "" Then
                CargaDatosOrden()
            Else
                CargarAlbaran()
            End If
        Else
            If ProcedenteAlbSalidaP = True Then
                CargarAlbaranSalidaP()
            Else
                CargarPedido()
            End If
        End If

        ' The serial-reader timer starts only after the data has loaded.
        TimerLectorPuertoSerie.Enabled = True
        TimerLectorPuertoSerie.Start()
    End Sub

    ''' <summary>
    ''' Builds a new note from production order NOrden. Editing is enabled, the series comes from
    ''' clsAplicacion.SerieAlbEntradaProd and the order panel is shown. Each distinct
    ''' NArticulo/Talla/Color combination in dtArticulosOrden becomes one grid line, filled from
    ''' that article's data for supplier NProveedor.
    ''' </summary>
    Private Sub CargaDatosOrden()
        Habilitar(True)
        Bloquear(True)
        Dim oApp As New clsAplicacion
        Dim oOrden As clsOrdenProduccion
        cbSerie.Text = oApp.SerieAlbEntradaProd
        ' "Semielab." must be among the origin column's items before it is assigned to cells
        ' below, because a DataGridViewComboBoxCell value that is not in its item list raises a
        ' DataError.
        cOrigen.Items.Add("Semielab.")
        gbDatosOrden.Visible = True
        oOrden = New clsOrdenProduccion(NOrden)
        lbOrden.Tag = NOrden
        lbOrden.Text = oOrden.Descripcion
        lbProceso.Tag = NProceso
        lbProceso.Text = CargarNombreProcesoOrden(NProceso)
        txtNProveedor.Text = NProveedor
        If txtNProveedor.Text <> "" Then CargarDatosProveedor()
        Dim Fila As Integer
        Dim dvVistaArticulos As New DataView(dtArticulosOrden)
        ' ToTable with distinct=True collapses repeated article/size/colour rows into one, so each
        ' combination yields a single grid line.
        Dim dtArticulos As DataTable = dvVistaArticulos.ToTable(True, "NArticulo", "Talla", "Color")
        Dim rwArticulos As DataRow
        Dim odtArticuloDatos As clsDatosArticulo
        Dim dCantidad As Double
        For Each rwArticulos In dtArticulos.Rows
            Fila = dgConceptos.Rows.Add()
            dgConceptos.Rows(Fila).Tag = ExtraeCampo(rwArticulos("NArticulo"), "", "dd/MM/yy")
            odtArticuloDatos = New clsDatosArticulo
            odtArticuloDatos.CargarDatosDesdeColumna(ExtraeCampo(rwArticulos("NArticulo"), "", "dd/MM/yy"), clsDatosArticulo.ColumnasDatos.NArticulo,
                                                     clsDatosArticulo.TiposBusquedas.Identica, ExtraeCampo(rwArticulos("Talla"), "", "dd/MM/yy"), ExtraeCampo(rwArticulos("Color"), "", "dd/MM/yy"), "", "", "", NProveedor, "", False, "", "")
            ' Sums the quantity over every order row of this combination; for example, rows of 3
            ' and 2 for the same article, size and colour give one line of 5. Apostrophes are
            ' doubled so that codes containing a quote do not break the Compute filter expression.
            dCantidad = ExtraeCampo(dtArticulosOrden.Compute("Sum(Cantidad)", "NArticulo='" & Replace(ExtraeCampo(rwArticulos("NArticulo"), "", "dd/MM/yy"), "'", "''") & "' and Talla='" & Replace(ExtraeCampo(rwArticulos("Talla"), "", "dd/MM/yy"), "'", "''") & "' and Color='" & Replace(ExtraeCampo(rwArticulos("Color"), "", "dd/MM/yy"), "'", "''") & "'"), "", "dd/MM/yy")
            dgConceptos.Rows(Fila).Cells(cOrigen.Name).Value = "Semielab."
            dgConceptos.Rows(Fila).Cells(cCantidad.Name).Value = CStr(dCantidad)
            dgConceptos.Rows(Fila).Cells(cNPedido.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cNAlbaranSalidaP.Name).Value = ""
            dgConceptos.Rows(Fila).Cells(cReferencia.Name).Value = odtArticuloDatos.Referencia
            dgConceptos.Rows(Fila).Cells(cCodBarras.Name).Value = odtArticuloDatos.CodBarras
            dgConceptos.Rows(Fila).Cells(cCodBarras2.Name).Value = odtArticuloDatos.CodBarras2
            dgConceptos.Rows(Fila).Cells(cReferenciaCliente.Name).Value = odtArticuloDatos.ReferenciaCliente
            dgConceptos.Rows(Fila).Cells(cCodBarrasCliente.Name).Value = odtArticuloDatos.CodBarrasCliente
            dgConceptos.Rows(Fila).Cells(cReferenciaProveedor.Name).Value = odtArticuloDatos.ReferenciaProveedor
            dgConceptos.Rows(Fila).Cells(cCodBarrasProveedor.Name).Value = odtArticuloDatos.CodBarrasProveedor
            dgConceptos.Rows(Fila).Cells(CMedida.Name).Value = odtArticuloDatos.NMedida
            dgConceptos.Rows(Fila).Cells(cCantidadMedida.Name).Value = odtArticuloDatos.CantidadMedida
            dgConceptos.Rows(Fila).Cells(cArticulo.Name).Value = odtArticuloDatos.Nombre
            dgConceptos.Rows(Fila).Cells(cColor.Name).Value = ExtraeCampo(rwArticulos("Color"), "", "dd/MM/yy")
            dgConceptos.Rows(Fila).Cells(cTalla.Name).Value = ExtraeCampo(rwArticulos("Talla"), "", "dd/MM/yy")
            ' The cost price is formatted with the purchase decimal setting before it is stored as
            ' text in the cell.
            dgConceptos.Rows(Fila).Cells(cPrecio.Name).Value = Format(odtArticuloDatos.PrecioCoste, Aplicacion.Decimales.DecimCompra)
            dgConceptos.Rows(Fila).Cells(cUbicacionesStock.Name).ReadOnly = True
            dgConceptos.Rows(Fila).Cells(cDto.Name).Value = ""
            ' An article without its own IVA type falls back to the first list entry, which is the
            ' predefined type because of the ordering in CargarCombos.
            If odtArticuloDatos.TipoIVA <> "" Then
                dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = odtArticuloDatos.TipoIVA
            Else
                dgConceptos.Rows(Fila).Cells(cTipoIva.Name).Value = CStr(cTipoIva.Items(0))
            End If
            ' Each line's amount is computed and validated as it is added; the note-wide import
            ' and total are recalculated once, after the loop.
            CalcularImporteFila(Fila)
            Call ValidarDatosFila(Fila)
        Next
        CalcularImporte()
        CalcularTotal()
    End Sub

    ''' <summary>
    ''' Returns the Nombre of the ProcesosProduccion row whose Codigo matches, or "" when none does;
    ''' quotes in the code are doubled before being placed in the SQL.
    ''' </summary>
    Private Function CargarNombreProcesoOrden(ByVal NProceso As String) As String
        Dim odtData As New DataTable
        Dim vSQL As String = "Select * from ProcesosProduccion Where Codigo='" & Replace(NProceso, "'", "''") & "'"
        ConsultaSQL(vSQL, odtData, -1)
        If odtData.Rows.Count > 0 Then
            Return ExtraeCampo(odtData.Rows(0)("Nombre"), "", "dd/MM/yy")
        Else
            Return ""
        End If
    End Function

#End Region

End Class
