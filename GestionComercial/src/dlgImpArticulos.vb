' Dialog for importing articles from CSV, Excel or XML files. It also saves and restores named
' import profiles: the file path, file type, separator, supplier, the source field for each
' article attribute, the rate and other options. On load, the profiles table is taken from a
' clsDatosLocales instance and held in dtTiposImp, the profiles combo and the rates combo are
' filled, and controls are hidden or shown from module flags. GuardarDatosTipoImportacion copies
' the controls into a profile row. GuardarDatosLocales then writes the whole table through a fresh
' clsDatosLocales and reloads the combo. LeerDatos does the reverse, copying the selected profile
' back into the controls.
Partial Public Class dlgImpArticulos
    Inherits System.Windows.Forms.Form

    Friend WithEvents chGenerarMetatags As System.Windows.Forms.CheckBox
    Friend WithEvents txtColor As System.Windows.Forms.TextBox
    Friend WithEvents txtTalla As System.Windows.Forms.TextBox
    Friend WithEvents txtCategoria As System.Windows.Forms.TextBox
    Friend WithEvents txtTemporada As System.Windows.Forms.TextBox
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents txtGrupoTallas As System.Windows.Forms.TextBox
    Friend WithEvents txtGrupoColores As System.Windows.Forms.TextBox
    Friend WithEvents cbTarifa As System.Windows.Forms.ComboBox
    Friend WithEvents PanelTallaColor As System.Windows.Forms.Panel
    Friend WithEvents AsignarGrupoDeTallasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AsignarGrupoDeColoresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtPlantilla As System.Windows.Forms.TextBox
    Friend WithEvents txtTipoIVA As System.Windows.Forms.TextBox
    Friend WithEvents cbTipoImportacion As System.Windows.Forms.ComboBox
    Friend WithEvents PanelAvanzado As System.Windows.Forms.Panel
    Friend WithEvents txtStock As System.Windows.Forms.TextBox
    Friend WithEvents txtDescripcionLargaWeb As System.Windows.Forms.TextBox
    Friend WithEvents cGrupoTallas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cGrupoColores As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMarca As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFamilia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cSubfamilia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTemporada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCategoria As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreIngles As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUrlImagen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioV As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioC As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarras As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoIVA As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPlantilla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDescripcionLargaWeb As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cObservaciones As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Working copy of the saved import profiles, taken from the clsDatosLocales instance created
    ''' in Load. Every lookup, edit and insert goes against this table; GuardarDatosLocales copies
    ''' it wholesale when persisting.
    ''' </summary>
    Private dtTiposImp As dsDatosLocales.TiposImportacionArticulosDataTable


    Private Sub dlgImpArticulos_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

    End Sub


    ''' <summary>
    ''' Saves the current settings as an import profile. Index 0 of the combo is the "&lt;Nueva
    ''' Importación&gt;" placeholder, so any index above 0 edits the matching row in place, while
    ''' index 0 asks for a name and builds a new row. Invalid or duplicate names abort without
    ''' saving anything.
    ''' </summary>
    Private Sub GuardarDatosTipoImportacion()
        Dim dr As dsDatosLocales.TiposImportacionArticulosRow
        If cbTipoImportacion.SelectedIndex > 0 Then
            ' Looks up the row for the selected profile by name, passing the value through SqlStr
            ' before it goes into the DataView filter expression. A missing row is reported and
            ' the save stops.
            Dim dv As New DataView(dtTiposImp, "TipoImportacion='" & SqlStr(cbTipoImportacion.SelectedValue) & "'", "", DataViewRowState.CurrentRows)
            If dv.Count > 0 Then
                dr = dv(0).Row
            Else
                MsgBox("No existe el tipo de importación", MsgBoxStyle.Critical)
                Exit Sub
            End If
        Else
            ' InputBox returns an empty string when the user cancels, so the Trim check below
            ' covers both cancelling and entering only spaces.
            Dim nombre As String = InputBox("Nombre del nuevo tipo de importación", "Nuevo Tipo de Importación")
            If nombre.Trim = "" Then Exit Sub

            ' Profile names must be unique among current rows. For example, typing the name of an
            ' existing profile while "<Nueva Importación>" is selected stops here, and the
            ' existing row is left untouched.
            Dim dv As New DataView(dtTiposImp, "TipoImportacion='" & SqlStr(nombre) & "'", "", DataViewRowState.CurrentRows)
            If dv.Count > 0 Then
                MsgBox("Ya existe un tipo de importación con el mismo nombre. No se ha guardado el tipo de importación", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            dr = dtTiposImp.NewRow
            dr.TipoImportacion = nombre
        End If

        dr.Ruta = txtRuta.Text
        ' The file type is stored as the combo index: 0 for CSV, 1 for Excel, 2 for XML. LeerDatos
        ' restores it by index, so the combo's item order is part of the saved format.
        dr.TipoArchivo = cbTipoArchivo.SelectedIndex
        dr.Separador = txtSeparador.Text
        dr.Referencia = txtReferencia.Text
        dr.RefProveedor = txtRefProv.Text

        dr.NomProveedor = lbProveedor.Text
        dr.CodProveedor = ExtraeCampo(lbProveedor.Tag, "", "dd/MM/yy")

        dr.Nombre = txtNombre.Text
        dr.Familia = txtFamilia.Text
        dr.Subfamilia = txtSubfamilia.Text
        dr.Temporada = txtTemporada.Text
        dr.Categoria = txtCategoria.Text
        dr.NombreIngles = txtNombreIngles.Text
        dr.UrlImagen = txtUrl.Text
        dr.CodBarras = txtCodBarras.Text
        dr.Marca = txtMarca.Text
        dr.PrecioCoste = txtPrecioC.Text
        dr.PrecioVenta = txtPrecioV.Text
        dr.GrupoTallas = txtGrupoTallas.Text
        dr.Talla = txtTalla.Text
        dr.GrupoColores = txtGrupoColores.Text
        dr.Color = txtColor.Text
        ' Stores the selected rate number; the "< Seleccionar >" placeholder gives 0.
        dr.NTarifa = cbTarifa.SelectedValue
        dr.GenerarMetaTags = chGenerarMetatags.Checked
        dr.TipoIVA = txtTipoIVA.Text
        dr.Plantilla = txtPlantilla.Text
        dr.Observaciones = txtObservaciones.Text
        dr.DescripcionWeb = txtDescripcionLargaWeb.Text
        dr.Stock = txtStock.Text

        ' Only new rows need adding. An existing row was changed in place through the DataView, so
        ' adding it again is not needed.
        If cbTipoImportacion.SelectedIndex <= 0 Then
            dtTiposImp.AddTiposImportacionArticulosRow(dr)
        End If
        ' Commits the edit so every row is Unchanged before GuardarDatosLocales copies the table.
        dtTiposImp.AcceptChanges()

        GuardarDatosLocales(dr.TipoImportacion)

    End Sub

    ''' <summary>
    ''' Persists all profiles and reselects the one named by TipoImportacion. A new clsDatosLocales
    ''' instance has its profile table cleared and refilled row by row from dtTiposImp before
    ''' Guardar is called. As a result, the stored table matches dtTiposImp exactly, deletions
    ''' included.
    ''' </summary>
    Private Sub GuardarDatosLocales(ByVal TipoImportacion As String)
        Dim dl As New clsDatosLocales
        dl.DatosLocales.TiposImportacionArticulos.Rows.Clear()
        For Each dr As dsDatosLocales.TiposImportacionArticulosRow In dtTiposImp
            dl.DatosLocales.TiposImportacionArticulos.ImportRow(dr)
        Next
        dl.DatosLocales.TiposImportacionArticulos.AcceptChanges()
        dl.Guardar()
        ' Reloading the combo resets the selection to index 0, so the saved profile has to be
        ' selected again afterwards.
        CargarComboTiposImportacion()
        cbTipoImportacion.SelectedValue = TipoImportacion
        ' If the name is not found in the reloaded list, SelectedIndex is -1. Falling back to 0
        ' keeps the combo on the placeholder rather than on no selection.
        If cbTipoImportacion.SelectedIndex < 0 Then cbTipoImportacion.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Load order matters. The profiles table must be assigned before the profiles combo is filled.
    ''' Setting the file type index to 0 sets the CSV-specific controls and file filter through
    ''' cbTipoArchivo_SelectedIndexChanged.
    ''' </summary>
    Private Sub dlgImpArticulos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim dl As New clsDatosLocales
        dtTiposImp = dl.DatosLocales.TiposImportacionArticulos
        CargarComboTiposImportacion()

        CargarConfiguracion()

        cbTipoArchivo.SelectedIndex = 0

        CargarComboTarifas()
    End Sub

    ''' <summary>
    ''' Builds the profiles combo from a distinct, name-sorted copy of the names, then puts the
    ''' placeholder first. For example, profiles "B" and "A" give the items "&lt;Nueva
    ''' Importación&gt;", "A", "B", with index 0 selected.
    ''' </summary>
    Private Sub CargarComboTiposImportacion()
        Dim dv As New DataView(dtTiposImp, "", "TipoImportacion", DataViewRowState.CurrentRows)
        Dim dt As DataTable = dv.ToTable(True, "TipoImportacion")
        Dim dr As DataRow
        dr = dt.NewRow
        dr("TipoImportacion") = "<Nueva Importación>"
        dt.Rows.InsertAt(dr, 0)
        cbTipoImportacion.ValueMember = "TipoImportacion"
        cbTipoImportacion.DisplayMember = "TipoImportacion"
        cbTipoImportacion.DataSource = dt
        cbTipoImportacion.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Adjusts the visible controls from the module flags. Without sizes and colours, the
    ''' size/colour panel, grid columns and menu items are hidden. In the web module, the metatags
    ''' option is shown. With VersionArticulosWeb, the advanced panel and the season, category and
    ''' English name columns are hidden.
    ''' </summary>
    Private Sub CargarConfiguracion()
        ' Si no se gestiona Tallas y colores, ocultamos el panel
        If moduloSinTallaColor Then
            PanelTallaColor.Visible = False
            cGrupoTallas.Visible = False
            cTalla.Visible = False
            cGrupoColores.Visible = False
            cColor.Visible = False
            AsignarGrupoDeTallasToolStripMenuItem.Visible = False
            AsignarGrupoDeColoresToolStripMenuItem.Visible = False
        End If

        ' Si es Módulo Web, mostramos la Opción de generar Metatags
        If moduloWeb Then
            chGenerarMetatags.Visible = True
        End If

        If VersionArticulosWeb Then
            PanelAvanzado.Visible = False
            cTemporada.Visible = False
            cCategoria.Visible = False
            cNombreIngles.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Fills the rates combo with rates that are not deactivated, ordered by the default flag
    ''' (descending) and then by reference, with labels formed as "Referencia - Nombre". A row with
    ''' NTarifa 0 is inserted at index 0 as the "no rate chosen" option.
    ''' </summary>
    Private Sub CargarComboTarifas()
        Dim dt As New DataTable
        ConsultaSQL("SELECT Ntarifa, Referencia + ' - ' + Nombre as Nombre FROM Tarifas WHERE ISNULL(Desactivada,'0')='0' ORDER BY Defecto DESC, Referencia", dt, -1)
        Dim dr As DataRow = dt.NewRow
        dr("NTarifa") = 0
        dr("Nombre") = "< Seleccionar >"
        dt.Rows.InsertAt(dr, 0)
        cbTarifa.ValueMember = "NTarifa"
        cbTarifa.DisplayMember = "Nombre"
        cbTarifa.DataSource = dt
        cbTarifa.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Copies the profile named by the selected combo value into the controls. When no row matches,
    ''' as with the placeholder, the controls keep their current contents.
    ''' </summary>
    Private Sub LeerDatos()
        Dim dl As New clsDatosLocales
        Dim dv As New DataView(dtTiposImp, "TipoImportacion='" & SqlStr(cbTipoImportacion.SelectedValue) & "'", "", DataViewRowState.CurrentRows)
        If dv.Count > 0 Then
            Dim dr As dsDatosLocales.TiposImportacionArticulosRow = dv(0).Row
            txtRuta.Text = dr.Ruta
            cbTipoArchivo.SelectedIndex = dr.TipoArchivo
            txtSeparador.Text = dr.Separador
            txtReferencia.Text = dr.Referencia
            txtRefProv.Text = dr.RefProveedor
            lbProveedor.Text = dr.NomProveedor
            ' When CodProveedor is null, Tag is cleared.
            If Not dr.IsCodProveedorNull Then lbProveedor.Tag = dr.CodProveedor Else lbProveedor.Tag = Nothing
            txtNombre.Text = dr.Nombre
            txtFamilia.Text = dr.Familia
            txtSubfamilia.Text = dr.Subfamilia
            txtTemporada.Text = dr.Temporada
            txtCategoria.Text = dr.Categoria
            txtNombreIngles.Text = dr.NombreIngles
            txtUrl.Text = dr.UrlImagen
            txtCodBarras.Text = dr.CodBarras
            txtMarca.Text = dr.Marca
            txtPrecioC.Text = dr.PrecioCoste
            txtPrecioV.Text = dr.PrecioVenta
            txtGrupoTallas.Text = dr.GrupoTallas
            txtTalla.Text = dr.Talla
            txtGrupoColores.Text = dr.GrupoColores
            txtColor.Text = dr.Color
            txtObservaciones.Text = dr.Observaciones
            ' If the saved rate no longer appears in the list, for example because it was
            ' deactivated since the profile was saved, SelectedIndex becomes -1. The next line
            ' then falls back to the placeholder at index 0.
            cbTarifa.SelectedValue = dr.NTarifa

            If cbTarifa.SelectedIndex < 0 And cbTarifa.Items.Count > 0 Then cbTarifa.SelectedIndex = 0

            chGenerarMetatags.Checked = dr.GenerarMetaTags
            txtTipoIVA.Text = dr.TipoIVA
            txtPlantilla.Text = dr.Plantilla

            ' DescripcionWeb and Stock are checked for null before reading, so a profile saved
            ' without them loads with empty boxes.
            If Not dr.IsDescripcionWebNull Then
                txtDescripcionLargaWeb.Text = dr.DescripcionWeb
            Else
                txtDescripcionLargaWeb.Text = ""
            End If
            If Not dr.IsStockNull Then
                txtStock.Text = dr.Stock
            Else
                txtStock.Text = ""
            End If
        End If
    End Sub

    Private Sub dlgImpArticulos_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adapts the form to the file type. CSV shows the separator and header option. Excel hides
    ''' those but keeps the field mapping group. XML also hides the field mapping group. Each type
    ''' sets the open dialog's file filter.
    ''' </summary>
    Private Sub cbTipoArchivo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipoArchivo.SelectedIndexChanged
        If cbTipoArchivo.SelectedIndex = 0 Then 'CSV
            Label2.Visible = True
            txtSeparador.Visible = True
            chEncabezados.Visible = True
            gbAsignacionCampos.Visible = True
            Abrir.Filter = "Archivos CSV|*.csv |Archivos TXT|*.txt|Todos los Archivos|*.*"
        ElseIf cbTipoArchivo.SelectedIndex = 1 Then 'EXCEL
            Label2.Visible = False
            txtSeparador.Visible = False
            chEncabezados.Visible = False
            gbAsignacionCampos.Visible = True
            Abrir.Filter = "Archivos Excel 97 - 2003|*.xls|Archivos Excel 2007 o Superior|*.xlsx"
        ElseIf cbTipoArchivo.SelectedIndex = 2 Then 'XML
            Label2.Visible = False
            txtSeparador.Visible = False
            chEncabezados.Visible = False
            gbAsignacionCampos.Visible = False
            Abrir.Filter = "Archivo XML|*.xml"
        End If
    End Sub

    ''' <summary>
    ''' Accepts a chosen file only if it exists on disk; otherwise the current path is kept and a
    ''' message is shown.
    ''' </summary>
    Private Sub btnAbrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbrir.Click
        If Abrir.ShowDialog = DialogResult.OK Then
            If IO.File.Exists(Abrir.FileName) Then
                txtRuta.Text = Abrir.FileName
            Else
                MsgBox("La ruta especificada no existe")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Each change reapplies the alphanumeric format through FormatoTextBox; the text-box handlers
    ''' below use the same format.
    ''' </summary>
    Private Sub txtReferencia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtReferencia.TextChanged
        FormatoTextBox(sender, FormatoDatos.Alfanumerico)
    End Sub

    Private Sub txtRefProv_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRefProv.TextChanged
        FormatoTextBox(sender, FormatoDatos.Alfanumerico)
    End Sub

    ''' <summary>
    ''' Opens the supplier search modally. An empty Codigo means nothing was chosen, so the current
    ''' supplier stays. Otherwise Tag receives the code and Text the name, which is what
    ''' GuardarDatosTipoImportacion stores as CodProveedor and NomProveedor.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim buscador As New dlgBuscador
        buscador.Owner = Me
        buscador.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        buscador.Cargar = True
        buscador.ShowDialog()
        If buscador.Codigo <> "" Then
            lbProveedor.Tag = buscador.Codigo
            lbProveedor.Text = buscador.Nombre
        End If
    End Sub

    Private Sub txtNombre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, FormatoDatos.Alfanumerico)
    End Sub

    Private Sub txtFamilia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFamilia.TextChanged
        FormatoTextBox(sender, FormatoDatos.Alfanumerico)
    End Sub

    Private Sub txtSubfamilia_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSubfamilia.TextChanged
        FormatoTextBox(sender, FormatoDatos.Alfanumerico)
    End Sub

    Private Sub txtGrupo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        FormatoTextBox(sender, FormatoDatos.Alfanumerico)
    End Sub

    Private Sub txtNombreIngles_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNombreIngles.TextChanged
        FormatoTextBox(sender, FormatoDatos.Alfanumerico)
    End Sub

    Private Sub txtUrl_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtUrl.TextChanged
        FormatoTextBox(sender, FormatoDatos.Alfanumerico)
    End Sub
    Private Sub txtPrecioV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecioV.TextChanged
        FormatoTextBox(sender, FormatoDatos.Alfanumerico)
    End Sub

    Private Sub txtPrecioC_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPrecioC.TextChanged
        FormatoTextBox(sender, FormatoDatos.Alfanumerico)
    End Sub

    Private Sub btnVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVer.Click
        MuestraDatos()
    End Sub


End Class
