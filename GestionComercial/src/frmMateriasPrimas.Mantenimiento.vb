Imports GestionComercial.ModuloComun

''' <summary>
''' The record handling of the raw-materials window that the first commit's pieces call for but no piece holds:
''' the load, the toolbar buttons of the designer (new, modify, save, cancel, delete, search, previous and next)
''' and the copy of the controls back into MateriaPrima, the mirror of ActualizarDatosControles. The record itself
''' is read, saved and deleted by clsMateriasPrimas.
''' </summary>
Partial Public Class frmMateriasPrimas

    ''' <summary>False for a new raw material, True while an existing one is modified.</summary>
    Private Modificado As Boolean

    Private Sub frmMateriasPrimas_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarComboPlantillas()
        MateriaPrima = New clsMateriasPrimas
        ActualizarDatosControles()
        ' Limpiar must run before Bloquear, because Bloquear reads txtCodigo to decide whether
        ' Modificar and Eliminar are enabled; with an empty code both stay off after the load.
        Limpiar()
        Bloquear(False)
        Habilitar(False)
    End Sub

    ''' <summary>The finishing templates of raw materials (TipoProducto 2), with 0 for none.</summary>
    Private Sub CargarComboPlantillas()
        Dim dt As New DataTable
        ' The first SELECT adds a fixed '<NINGUNA>' row with code 0; the Tabla column (1 for it, 2
        ' for the templates) only orders the rows, so that row stays on top and the templates
        ' follow by name.
        ConsultaSQL("SELECT '<NINGUNA>' AS Nombre, 0 AS Codigo, 1 AS Tabla UNION ALL SELECT Nombre, Codigo, 2 AS Tabla FROM GruposCaracteristicas WHERE TipoProducto='2' ORDER BY Tabla, Nombre", dt, -1)
        cbPlantillas.ValueMember = "Codigo"
        cbPlantillas.DisplayMember = "Nombre"
        cbPlantillas.DataSource = dt
    End Sub

    Private Sub Bloquear(ByVal activo As Boolean)
        ' While a record is edited only Guardar and Cancelar work.
        btnNuevo.Enabled = Not activo
        ' Modificar and Eliminar need both an unlocked form and a record on screen, so they stay
        ' disabled after Limpiar even when not editing.
        btnModificar.Enabled = Not activo And txtCodigo.Text <> ""
        btnEliminar.Enabled = Not activo And txtCodigo.Text <> ""
        btnGuardar.Enabled = activo
        btnCancelar.Enabled = activo
        btnCerrar.Enabled = Not activo
        btnBuscar.Enabled = Not activo
        btnAnterior.Enabled = Not activo
        btnSiguiente.Enabled = Not activo
    End Sub

    Private Sub Habilitar(ByVal activo As Boolean)
        ' The tab control holds every editing field, so disabling it makes the whole record
        ' read-only while browsing.
        TabControl1.Enabled = activo
    End Sub

    ''' <summary>
    ''' Only the code and the two labels are cleared here; the other fields keep what
    ''' ActualizarDatosControles wrote from the blank record.
    ''' </summary>
    Private Sub Limpiar()
        txtCodigo.Text = ""
        lbNMateriaP.Text = ""
        lbNombre.Text = ""
    End Sub

    ''' <summary>Shows the raw material with this code, as the search and the arrows find it.</summary>
    Private Sub CargarMateriaPrima(ByVal NMateriaPrima As String)
        ' The constructor with a code reads the stored record, and the form then leaves edit mode,
        ' so every load ends in the browsing state.
        MateriaPrima = New clsMateriasPrimas(NMateriaPrima)
        ActualizarDatosControles()
        Bloquear(False)
        Habilitar(False)
    End Sub

    ''' <summary>Copies the controls into MateriaPrima, the way ActualizarDatosControles shows it.</summary>
    Private Sub ActualizarDatosMateriaPrima()
        ' TextoNumerico falls back to its second argument for empty or non-numeric text, so a new
        ' record carries code 0 here and a blank production quantity becomes 1.
        MateriaPrima.NMateriaPrima = TextoNumerico(txtCodigo.Text, 0)
        MateriaPrima.Nombre = txtNombre.Text
        MateriaPrima.Referencia = txtReferencia.Text
        MateriaPrima.Descatalogado = chDescatalogado.Checked
        MateriaPrima.ControlLotes = ckControlLotes.Checked
        MateriaPrima.Observaciones = txtObservaciones.Text
        MateriaPrima.NGrupoColores = TextoNumerico(lbCodGrupoColores.Text, 0)
        MateriaPrima.NombreGrupoColores = lbGrupoColor.Text
        MateriaPrima.MedidaCompras = cbMedida.Text
        MateriaPrima.MedidaProduccion = cbMedidaProduccion.Text
        MateriaPrima.CantidadMedidaProduccion = TextoNumerico(txtCantidadMedidaProduccion.Text, 1)
        MateriaPrima.PrecioCoste = TextoNumerico(txtPrecioCoste.Text, 0)
        ' An unchecked template box clears the link to 0, the same code as the '<NINGUNA>' entry;
        ' when checked, the NPlantilla already held by MateriaPrima is kept, since no control is
        ' read for it.
        If Not ckModificarPlantilla.Checked Then MateriaPrima.NPlantilla = 0

        ' Both child tables are rebuilt from scratch from the grids, so rows removed on screen
        ' leave the record; for example two filled colour rows plus the grid's new row give two
        ' table rows.
        MateriaPrima.dtColores.Clear()
        For Each Fila As DataGridViewRow In dgColores.Rows
            If Not Fila.IsNewRow AndAlso CStr(Fila.Cells(cColorColores.Name).Value) <> "" Then
                MateriaPrima.dtColores.AddColoresMateriaPrimaRow(CStr(Fila.Cells(cColorColores.Name).Value), CStr(ExtraeCampo(Fila.Cells(cColorInglesColores.Name).Value, "")))
            End If
        Next

        MateriaPrima.dtDatosProveedores.Clear()
        For Each Fila As DataGridViewRow In dgReferenciasProveedores.Rows
            ' Supplier rows are copied only when they have a supplier number, and blank prices
            ' become 0 through TextoNumerico.
            If Not Fila.IsNewRow AndAlso CStr(ExtraeCampo(Fila.Cells(cNProveedorDatosProveedor.Name).Value, "")) <> "" Then
                MateriaPrima.dtDatosProveedores.AddDatosProveedoresMateriaPrimaRow(CStr(Fila.Cells(cNProveedorDatosProveedor.Name).Value),
                    CStr(ExtraeCampo(Fila.Cells(cProveedorDatosProveedor.Name).Value, "")), CStr(ExtraeCampo(Fila.Cells(cReferenciaDatosProveedor.Name).Value, "")),
                    CStr(ExtraeCampo(Fila.Cells(cCodigoBarrasDatosProveedores.Name).Value, "")), CStr(ExtraeCampo(Fila.Cells(cDescripcionDatosProveedor.Name).Value, "")),
                    CStr(ExtraeCampo(Fila.Cells(cColorDatosProveedor.Name).Value, "")), TextoNumerico(Fila.Cells(cPrecioCosteDatosProveedor.Name).Value, 0),
                    TextoNumerico(Fila.Cells(cPrecioMedioDatosProveedor.Name).Value, 0))
            End If
        Next
    End Sub

    Private Sub Nuevo()
        ' A new record starts from a blank clsMateriasPrimas, and Modificado set to False makes
        ' Guardar treat it as new.
        MateriaPrima = New clsMateriasPrimas
        ActualizarDatosControles()
        Modificado = False
        Bloquear(True)
        Habilitar(True)
        txtNombre.Focus()
    End Sub

    Private Sub Modificar()
        ' The loaded MateriaPrima is kept and the form only unlocks, since the controls already
        ' show its data.
        If txtCodigo.Text = "" Then Exit Sub
        Modificado = True
        Bloquear(True)
        Habilitar(True)
        txtNombre.Focus()
    End Sub

    Private Sub Guardar()
        Dim MensajeError As String = ""
        ' EndEdit commits a cell still being typed so ActualizarDatosMateriaPrima reads its value;
        ' it also raises CellEndEdit, which removes the handlers added for that edit.
        dgColores.EndEdit()
        dgReferenciasProveedores.EndEdit()
        ActualizarDatosMateriaPrima()
        ' A new raw material takes its code in Guardar; one being modified keeps its own.
        If Not Modificado Then MateriaPrima.NMateriaPrimaModificando = 0
        If MateriaPrima.Guardar(MensajeError) Then
            ' After saving, the record is reread by its code, which for a new material is the one
            ' Guardar gave it. On failure the form stays in edit mode with the input kept.
            CargarMateriaPrima(CStr(MateriaPrima.NMateriaPrima))
        Else
            MsgBox(MensajeError, MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub Cancelar()
        ' Cancelling a modification reloads the stored record and drops the changes; cancelling a
        ' new record returns to the empty state the load shows.
        If Modificado AndAlso txtCodigo.Text <> "" Then
            CargarMateriaPrima(txtCodigo.Text)
        Else
            MateriaPrima = New clsMateriasPrimas
            ActualizarDatosControles()
            Limpiar()
            Bloquear(False)
            Habilitar(False)
        End If
    End Sub

    Private Sub Eliminar()
        If txtCodigo.Text = "" Then Exit Sub
        If MsgBox("¿Desea eliminar la materia prima '" & txtCodigo.Text & "'?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            ' The delete uses the code in the text box, and the form then returns to the empty
            ' state.
            clsMateriasPrimas.Eliminar(txtCodigo.Text)
            MateriaPrima = New clsMateriasPrimas
            ActualizarDatosControles()
            Limpiar()
            Bloquear(False)
            Habilitar(False)
        End If
    End Sub

    Private Sub Buscar()
        Dim dlg As New dlgBuscadorMateriasPrimas
        dlg.Owner = Me
        dlg.ShowDialog()
        ' An empty Codigo means the dialog closed without a choice, so the current record stays.
        If dlg.Codigo <> "" Then CargarMateriaPrima(dlg.Codigo)
    End Sub

    ''' <summary>The previous (Anterior) or next raw material by code.</summary>
    Private Sub Mover(ByVal Siguiente As Boolean)
        If txtCodigo.Text = "" Then Exit Sub
        Dim dt As New DataTable
        ' IIf picks the direction: greater codes in ascending order for next, smaller ones in
        ' descending order for previous, so TOP 1 is the nearest one. With codes 5, 7 and 9 and 7
        ' shown, next loads 9 and previous 5; with no neighbour nothing changes.
        ConsultaSQL("SELECT TOP 1 NMateriaPrima FROM MateriasPrimas WHERE NMateriaPrima" & IIf(Siguiente, ">", "<") & "'" & TextoNumerico(txtCodigo.Text, 0) & "' ORDER BY NMateriaPrima" & IIf(Siguiente, "", " DESC"), dt, -1)
        If dt.Rows.Count > 0 Then CargarMateriaPrima(CStr(dt.Rows(0).Item(0)))
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Close()
    End Sub

    ''' <summary>
    ''' Each toolbar handler only forwards to its routine, so the routines can also be called
    ''' without a click.
    ''' </summary>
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

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        Eliminar()
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Buscar()
    End Sub

    Private Sub btnAnterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAnterior.Click
        ' False asks Mover for the previous code and True, below, for the next.
        Mover(False)
    End Sub

    Private Sub btnSiguiente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSiguiente.Click
        Mover(True)
    End Sub
End Class
