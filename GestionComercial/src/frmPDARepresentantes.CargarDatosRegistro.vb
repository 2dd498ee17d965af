' Loads, shows and starts editing terminal records for representatives in a Windows form. On load
' it fills the representative combo, binds the grid to the terminal listing and, if any row
' exists, selects and loads the first one. CargarDatosRegistro replaces the shared terminal field
' with an object for the given code and copies its properties and detail tables into the controls.
' It then calls ActualizarHistorico, which reads send history for the dtDesde–dtHasta range
' through that same object. Nuevo and Modificar put the form into edit mode, and Nuevo takes the
' next code from whichever terminal instance is current.
Partial Public Class frmPDARepresentantes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts as an empty instance so AsignarCodigo and ActualizarHistorico have an object before
    ''' any record is loaded; CargarDatosRegistro replaces it with the selected record.
    ''' </summary>
    Private terminal As New clsTerminalPDARepresentante

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub CargarDatosRegistro(NTerminal)

        Dim ds As DataSet
        Dim nombre As String
        Dim referencia As String
        Dim texto As String


        terminal = New clsTerminalPDARepresentante(NTerminal)

        txtCodigo.Text = terminal.Codigo
        txtNombre.Text = terminal.Nombre
        txtRutaSincronizacion.Text = terminal.RutaSincronizacion
        txtRutaHistorico.Text = terminal.RutaHistorico
        chSincronizacionEmail.Checked = terminal.SincronizacionEmail
        txtEmailRepresentante.Text = terminal.EmailRepresentante
        txtAsuntoOficinaPDA.Text = terminal.AsuntoOficinaPDA
        txtAsuntoPDAOficina.Text = terminal.AsuntoPdaOficina
        chEnvioAutomaticoActualizaciones.Checked = terminal.EnvioAutomaticoActualizaciones
        txtObservaciones.Text = terminal.Observaciones
        chModificarPrecio.Checked = terminal.ModificarPrecio
        chPermitirDescuentos.Checked = terminal.PermitirDescuentos
        chMostrarClientesAgente.Checked = terminal.MostrarClientesRepresentante
        chMostrarIndicadoresStock.Checked = terminal.MostrarIndicadoresStock
        chMostrarArticulosFamilia.Checked = terminal.MostrarArticulosFamilia
        chImpedirArticuloSinStock.Checked = terminal.ImpedirArticuloSinStock
        chImpedirUnidades.Checked = terminal.ImpedirUnidades
        txtCantidadImpedirUnidades.Text = terminal.CantidadImpedirUnidades
        ' Values 0, 1 and 2 select PDA, PC and Web; any other value changes no radio button, so
        ' the previous state stays.
        Select Case terminal.TipoTerminal
            Case 0
                rbPDA.Checked = True
            Case 1
                rbPC.Checked = True
            Case 2
                rbWeb.Checked = True
        End Select
        ' Matched against the NRepresentante column loaded by CargarComboRepresentantes, whose
        ' first row is the blank entry with value '0'.
        cbRepresentante.SelectedValue = terminal.NRepresentante
        chMostrarStockCondicional.Checked = terminal.StockCondicional
        ' The stored type is used directly as a list index, so it must lie within cbTipoStock's
        ' item range.
        cbTipoStock.SelectedIndex = terminal.TipoStockCondicional
        txtCantidadStock.Text = terminal.CantidadStockCondicional
        ' Same 0/1/2 mapping for article selection (all, selected, excluded); other values leave
        ' the options unchanged.
        Select Case terminal.TipoSeleccionArticulos
            Case 0
                opTodosArticulos.Checked = True
            Case 1
                opArticulosSeleccionados.Checked = True
            Case 2
                opExcluirArticulos.Checked = True
        End Select
        ' Same 0/1/2 mapping for tariff selection (all, selected, excluded).
        Select Case terminal.TipoSeleccionTarifas
            Case 0
                opTodasTarifas.Checked = True
            Case 1
                opTarifasSeleccionadas.Checked = True
            Case 2
                opExcluirTarifas.Checked = True
        End Select




        TablaObservaciones.Items.Clear()

        ' Typed row, so the noticiero loop can read Noticia, Descripcion and FechaValidez as
        ' columns; each row of dtDetalleNoticiero must be of this type.
        Dim oDRow As dsAplicacion.DetalleNoticieroRow
        For Each fila1 As DataRow In terminal.dtListaObservacionesPredefinidas.Rows
            TablaObservaciones.Items.Add(ExtraeCampo(fila1("Observaciones"), "", "dd/MM/yy"))
        Next

        dgNoticiero.Rows.Clear()
        For Each oDRow In terminal.dtDetalleNoticiero.Rows
            dgNoticiero.Rows.Add(oDRow.Noticia, oDRow.Descripcion, oDRow.FechaValidez)
        Next


        ' Each selection row becomes one list item: the type label, then Reference and Name looked
        ' up in the matching table. The raw TipoEleccion goes into the item's Tag and
        ' CodigoEleccion into subitem 1's Tag, so the list holds the stored keys, not only display
        ' text.
        TablaSeleccion.Items.Clear()
        For Each fila1 As DataRow In terminal.dtSeleccionDatos.Rows
            ' Reset for each row so a code with no match shows empty columns instead of the
            ' previous row's values.
            referencia = "" : nombre = ""
            Select Case ExtraeCampo(fila1("TipoEleccion"), "", "dd/MM/yy")
                ' Type 0 needs no lookup, so its Reference and Name stay empty.
                Case 0
                    texto = "Todos los artículos"

                Case 1
                    texto = "Familia"
                    ' Single quotes in the code are doubled before it goes into the SQL literal;
                    ' ConsultaSQL fills ds and only its first row is used.
                    ConsultaSQL("SELECT * FROM Familias WHERE NFamilia='" & Replace(CStr(ExtraeCampo(fila1("CodigoEleccion"), "", "dd/MM/yy")), "'", "''") & "'", ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        referencia = ExtraeCampo(ds.Tables(0).Rows(0)("Referencia"), "", "dd/MM/yy")
                        nombre = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
                    End If

                Case 2
                    texto = "Subfamilia"
                    ' Subfamilies are keyed by family and subfamily number, so the stored code is
                    ' the text "family/subfamily". For example, "3/7" matches subfamily 7 of
                    ' family 3. The name shown joins the family and subfamily names with " / ".
                    ConsultaSQL("SELECT Subfamilias.Referencia, Familias.Nombre + ' / ' + Subfamilias.Nombre AS Subfamilia FROM Subfamilias INNER JOIN Familias ON Subfamilias.NFamilia = Familias.NFamilia WHERE cast(Subfamilias.NFamilia as  varchar)+'/'+cast(Subfamilias.NSubfamilia as varchar)='" & Replace(CStr(ExtraeCampo(fila1("CodigoEleccion"), "", "dd/MM/yy")), "'", "''") & "'", ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        referencia = ExtraeCampo(ds.Tables(0).Rows(0)("Referencia"), "", "dd/MM/yy")
                        nombre = ExtraeCampo(ds.Tables(0).Rows(0)("Subfamilia"), "", "dd/MM/yy")
                    End If

                Case 3
                    texto = "Categoría"
                    ConsultaSQL("SELECT * FROM Categorias WHERE NCategoria='" & Replace(CStr(ExtraeCampo(fila1("CodigoEleccion"), "", "dd/MM/yy")), "'", "''") & "'", ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        referencia = ExtraeCampo(ds.Tables(0).Rows(0)("Referencia"), "", "dd/MM/yy")
                        nombre = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
                    End If

                Case 4
                    texto = "Calidad"
                    ConsultaSQL("SELECT * FROM Calidades WHERE NCalidad='" & Replace(CStr(ExtraeCampo(fila1("CodigoEleccion"), "", "dd/MM/yy")), "'", "''") & "'", ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        referencia = ExtraeCampo(ds.Tables(0).Rows(0)("Referencia"), "", "dd/MM/yy")
                        ' Calidades supplies the name from its Calidad column rather than Nombre.
                        nombre = ExtraeCampo(ds.Tables(0).Rows(0)("Calidad"), "", "dd/MM/yy")
                    End If

                Case 5
                    texto = "Temporada"
                    ConsultaSQL("SELECT * FROM Temporadas WHERE NTemporada='" & Replace(CStr(ExtraeCampo(fila1("CodigoEleccion"), "", "dd/MM/yy")), "'", "''") & "'", ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        referencia = ExtraeCampo(ds.Tables(0).Rows(0)("Referencia"), "", "dd/MM/yy")
                        nombre = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
                    End If

                Case 6
                    texto = "Artículo"
                    ConsultaSQL("SELECT * FROM Articulos WHERE NArticulo='" & Replace(CStr(ExtraeCampo(fila1("CodigoEleccion"), "", "dd/MM/yy")), "'", "''") & "'", ds)
                    If ds.Tables(0).Rows.Count > 0 Then
                        referencia = ExtraeCampo(ds.Tables(0).Rows(0)("Referencia"), "", "dd/MM/yy")
                        nombre = ExtraeCampo(ds.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
                    End If
            End Select

            ' Items(Count - 1) in the next lines addresses the item just added here.
            TablaSeleccion.Items.Add(texto)
            TablaSeleccion.Items(TablaSeleccion.Items.Count - 1).Tag = ExtraeCampo(fila1("TipoEleccion"), "", "dd/MM/yy")

            TablaSeleccion.Items(TablaSeleccion.Items.Count - 1).SubItems.Add(referencia)
            TablaSeleccion.Items(TablaSeleccion.Items.Count - 1).SubItems.Add(nombre)
            ' SubItems(1) is the Reference column, because subitem 0 is the item's own text.
            TablaSeleccion.Items(TablaSeleccion.Items.Count - 1).SubItems(1).Tag = ExtraeCampo(fila1("CodigoEleccion"), "", "dd/MM/yy")

        Next

        TablaTarifas.Items.Clear()
        ' Each tariff shows its Referencia, keeps Codigo in the Tag and adds Nombre as a subitem.
        For Each fila1 As DataRow In terminal.dtSeleccionTarifas.Rows
            TablaTarifas.Items.Add(ExtraeCampo(fila1("Referencia"), "", "dd/MM/yy"))
            TablaTarifas.Items(TablaTarifas.Items.Count - 1).Tag = ExtraeCampo(fila1("Codigo"), "", "dd/MM/yy")
            TablaTarifas.Items(TablaTarifas.Items.Count - 1).SubItems.Add(ExtraeCampo(fila1("Nombre"), "", "dd/MM/yy"))
        Next

        ' Runs last, so the history matches the terminal just loaded and the current date range.
        ActualizarHistorico()


    End Sub

    Private Sub ActualizarHistorico()

        ' Both bounds are inclusive and built as day-first text, so the range runs from the start of
        ' the From day to the last second of the To day. The query text depends on how the server
        ' reads dd/MM/yyyy.
        Dim condhistorico As String = "Fecha >= '" & Format(dtDesde.Value, "dd/MM/yyyy 00:00:00") & "' AND  Fecha <='" & Format(dtHasta.Value, "dd/MM/yyyy 23:59:59") & "'"
        ActualizarDatosTabla(terminal.ObtenerHistoricoEnvios(condhistorico), TablaHistorico, "", 0, False, Nothing)

    End Sub

    Private Sub frmPDARepresentantes_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This is a shared Control property, so it turns off cross-thread call checks for every
        ' control in the process, not only this form.
        CheckForIllegalCrossThreadCalls = False
        ' Edit controls stay disabled until Nuevo or Modificar enables them.
        Habilitar(False)
        CargarComboRepresentantes()

        ' With automatic column generation off, the grid shows only the designer columns, bound by
        ' name to the listing's Codigo, Nombre and Representante fields.
        Tabla.AutoGenerateColumns = False
        cCodigo.DataPropertyName = "Codigo"
        cDescripcion.DataPropertyName = "Nombre"
        cRepresentante.DataPropertyName = "Representante"

        ' Builds the first day of the current month as text that is implicitly converted to a date
        ' by the current culture; in month 3 of year Y the text is "01/3/Y", which is read as day
        ' first only under a day-first culture.
        dtDesde.Value = "01/" & Now.Month & "/" & CStr(Now.Year)
        dtHasta.Value = Now
        cbTipoStock.SelectedIndex = 0

        cFecha.Tag = "Fecha"
        cTipoActualizacion.Tag = "TipoActualizacion"

        GeneraTabla()

        ' Details are loaded only when the listing has rows, and selecting row 0 keeps the grid in
        ' step with the record shown.
        If Tabla.Rows.Count > 0 Then
            Tabla.Rows(0).Selected = True
            CargarDatosRegistro(Tabla.Rows(0).Cells(cCodigo.Index).Value)
        End If

    End Sub

    Private Sub GeneraTabla()

        ' Modify and Delete are disabled after each rebind of the listing.
        Tabla.DataSource = clsTerminalPDARepresentante.ObtenerListado()

        btnModificar.Enabled = False
        btnEliminar.Enabled = False

    End Sub

    Private Sub CargarComboRepresentantes()

        Dim dtRepresentantes As New DataTable
        ' The UNION adds a blank entry with value '0', so index 0 means no representative; UNION
        ' also drops duplicate rows.
        ConsultaSQL("SELECT '' AS Nombre, '0' as NRepresentante UNION SELECT Nombre,NRepresentante FROM Representantes", dtRepresentantes, -1)
        cbRepresentante.ValueMember = "NRepresentante"
        cbRepresentante.DisplayMember = "Nombre"
        cbRepresentante.DataSource = dtRepresentantes


        ' Preselects the current representative only when VersionRepresentantes is set and one is
        ' known; otherwise the blank entry is chosen.
        If VersionRepresentantes Then
            If NRepresentanteActual <> "" Then
                cbRepresentante.SelectedValue = NRepresentanteActual
            Else
                cbRepresentante.SelectedIndex = 0
            End If
        Else
            cbRepresentante.SelectedIndex = 0
        End If


    End Sub

    Private Sub Nuevo()

        ' Modificado is False for a new record, while Modificar sets it True.
        Modificado = False
        Bloquear(True)
        Habilitar(True)
        Limpiar()
        txtCodigo.Enabled = True
        btnEliminar.Enabled = False
        txtNombre.Focus()
        txtCodigo.Enabled = False
        ' The code is assigned after Limpiar so clearing the form does not wipe it, and the field
        ' stays read-only.
        txtCodigo.Text = AsignarCodigo()

    End Sub

    Private Function AsignarCodigo() As Integer

        ' Delegates to the current terminal instance, which is the last loaded record or the
        ' initial empty one.
        Return terminal.AsignarCodigo()

    End Function

    Private Sub Modificar()

        Modificado = True
        Bloquear(True)
        Habilitar(True)
        ' The code identifies the record, so it stays locked while editing.
        txtCodigo.Enabled = False
        txtNombre.Focus()
        ' The whole name is selected so that typing replaces it.
        txtNombre.SelectionStart = 0
        txtNombre.SelectionLength = Len(txtNombre.Text)
        Modificado = True


    End Sub

End Class
