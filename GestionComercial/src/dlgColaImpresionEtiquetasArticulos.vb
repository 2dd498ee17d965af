' Shows the pending article label print queue in an editable grid and prints it when the user
' accepts. On load, the grid and the design and printer combos are filled. The queue rows are read
' from a shared application table sorted by color and size. On accept, the shared buffers are
' cleared and rebuilt from the grid, one article row at a time, through clsDiseñosEtiquetas. That
' happens either with one design the user picks, or with the designs the database assigns to each
' article. The client and tariff chosen on the form travel in the Tag of their labels.
Imports System.Drawing.Printing

Public Class dlgColaImpresionEtiquetasArticulos


#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Keeps the grid's text editing control for the Cantidad column so its TextChanged handler can
    ''' be detached when editing ends.
    ''' </summary>
    Private EditingControlNum As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Quantity of raw materials passed unchanged to every AñadirArticuloAlBufer call; it defaults
    ''' to 1 and can be set before the dialog is shown.
    ''' </summary>
    Public CantidadMateriasPrimas As Double = 1

#End Region
    ''' <summary>
    ''' Only hides columns; the hidden size, color and lot cells are still read and passed to the
    ''' buffer on accept.
    ''' </summary>
    Private Sub CargarConfiguracionModulos()
        If moduloSinTallaColor = True Then
            cTalla.Visible = False
            cColor.Visible = False
        End If
        If ModuloControlLotes = False Then
            cNLote.Visible = False
        End If
    End Sub
    Private Sub dlgColaImpresionEtiquetasArticulos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarConfiguracionModulos()
        ' A tariff Tag of "-1" means no tariff is selected; btnQuitarTarifa restores the same
        ' value.
        Me.lbTarifa.Tag = "-1"
        'Carga los datos de la Cola de Impresion de etiquetas
        Dim dv As DataView = New DataView(Aplicacion.ColaImpresionEtiquetasArticulos, "", "Color ASC, Talla ASC", DataViewRowState.CurrentRows)
        Dim dt As DataTable = dv.ToTable
        For Each dr As DataRow In dt.Rows
            Dim FilaNueva As Integer
            FilaNueva = Tabla.Rows.Add
            Tabla.Rows(FilaNueva).Cells(cNArticulo.Index).Value = dr("NArticulo")
            Tabla.Rows(FilaNueva).Cells(cArticulo.Index).Value = dr("Articulo")
            Tabla.Rows(FilaNueva).Cells(cReferencia.Index).Value = dr("Referencia")
            Tabla.Rows(FilaNueva).Cells(cTalla.Index).Value = dr("Talla")
            Tabla.Rows(FilaNueva).Cells(cColor.Index).Value = dr("Color")
            Tabla.Rows(FilaNueva).Cells(cCantidad.Index).Value = dr("Cantidad")
        Next

        CargarCombosDiseños()

        'Carga los valores guardados en datos locales
        Dim objDatosLocales As New clsDatosLocales
        ' Reads the first stored label printer row, so at least one such row must exist in the
        ' local data.
        Dim Fila As dsDatosLocales.ImpresoraEtiquetasRow = objDatosLocales.DatosLocales.ImpresoraEtiquetas(0)

        CargarComboImpresoras()
        ' Any error while reading or applying the saved printer name is swallowed, and the first
        ' installed printer chosen by CargarComboImpresoras stays selected.
        Try
            cbImpresoraEtiquetas.Text = Fila.NombreImpresora
        Catch
        End Try

    End Sub
    Private Sub CargarComboImpresoras()
        ' Lists every printer installed on the machine and preselects the first one, if there is
        ' any.
        For Each strPrinter As String In PrinterSettings.InstalledPrinters
            cbImpresoraEtiquetas.Items.Add(strPrinter)
        Next
        If cbImpresoraEtiquetas.Items.Count > 0 Then
            cbImpresoraEtiquetas.SelectedItem = cbImpresoraEtiquetas.Items(0)
        End If
    End Sub
    Private Sub CargarCombosDiseños()

        Dim objDatosLocales As New clsDatosLocales
        Dim Fila As dsDatosLocales.ImpresoraEtiquetasRow = objDatosLocales.DatosLocales.ImpresoraEtiquetas(0)

        ' Each row returned by this object's TablaDocumentos adds its Nombre as a selectable label
        ' design; the first one is preselected.
        Dim objPresupuesto As New clsDiseñosEtiquetas("1")
        For Each dr As DataRow In objPresupuesto.TablaDocumentos.Rows
            cbDiseñosEtiquetadora.Items.Add(dr("Nombre"))
        Next
        If cbDiseñosEtiquetadora.Items.Count > 0 Then
            cbDiseñosEtiquetadora.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click

        ' The shared queues are emptied because the grid now holds the user's edited list, and the
        ' loops below refill them from it before printing.
        Aplicacion.ColaImpresionEtiquetasArticulos.Clear()
        Aplicacion.ImagenesImpresionEtiquetasArticulos.Clear()
        Aplicacion.FichaTecnicaImpresionEtiquetasArticulos.Clear()
        Aplicacion.ColaImpresionEtiquetasMateriasPrimasArticulo.Clear()

        If rbEtiqueta.Checked Then ' Seleccionada opcion de etiquetado independiente

            ' An empty design name stops the process before anything is queued, and the dialog
            ' stays open.
            If cbDiseñosEtiquetadora.Text = "" Then
                MsgBox("Debe seleccionar un diseño de etiqueta", MsgBoxStyle.Information)
                cbDiseñosEtiquetadora.Focus()
                Exit Sub
            End If

            ' Each grid row is buffered with its quantity parsed by TextoNumerico (falling back to
            ' "0") and truncated by CInt. All rows are then printed in a single call with the
            ' chosen design.
            For Each Fila As DataGridViewRow In Tabla.Rows
                'Llena el DataSet de Articulos con la informacion requerida
                Call clsDiseñosEtiquetas.AñadirArticuloAlBufer(Fila.Cells(cNArticulo.Name).Value, Fila.Cells(cTalla.Name).Value, Fila.Cells(cColor.Name).Value, CInt(TextoNumerico(Fila.Cells(cCantidad.Name).Value, "0")), Me.lbCliente.Tag, Me.lbTarifa.Tag, Fila.Cells(cNLote.Name).Value, CantidadMateriasPrimas)
            Next
            'Imprime las etiquetas de la Cola de Impresion
            Call clsDiseñosEtiquetas.ImprimirArticuloEtiquetadora(cbDiseñosEtiquetadora.Text, Aplicacion.ColaImpresionEtiquetasArticulos, Aplicacion.ImagenesImpresionEtiquetasArticulos, Aplicacion.FichaTecnicaImpresionEtiquetasArticulos, Aplicacion.ColaImpresionEtiquetasMateriasPrimasArticulo, Aplicacion.FichaTecnicaImpresionEtiquetasMateriasPrimas, Me.cbImpresoraEtiquetas.Text)

        Else 'Seleccionada opcion de etiquetado Integrado con el Articulo


            Dim dtDisEtiqueta As New DataTable
            Dim NDiseños As String

            ' Picks the design filter for the integrated mode. If the selected client has any type
            ' 0 labelling row, only that client's rows are used; otherwise, or with no client,
            ' only rows with a null or empty NCliente are used.
            If lbCliente.Tag <> "" Then
                ConsultaSQL("SELECT * FROM DetalleEtiquetadoArticulo WHERE TipoEtiqueta=0 AND NCliente='" & Replace(Convert.ToString(lbCliente.Tag), "'", "''") & "'", dtDisEtiqueta)
                If dtDisEtiqueta.Rows.Count > 0 Then
                    'Existe etiquetado especifico para el cliente
                    NDiseños = " AND (NCliente='" & Replace(Convert.ToString(lbCliente.Tag), "'", "''") & "')"
                Else
                    'No Existe etiquetado especifico para el cliente
                    NDiseños = " AND isnull(NCliente,'')=''"
                End If
            Else
                NDiseños = " AND isnull(NCliente,'')=''"
            End If


            ' For each article, the query returns one row per assigned design, and each design is
            ' buffered and printed separately, using its own copy count.
            For Each Fila As DataGridViewRow In Tabla.Rows
                'Llena el DataSet de Articulos con la informacion requerida

                ConsultaSQL("SELECT DetalleEtiquetadoArticulo.NCopias, DetalleDiseñoEtiquetas.Nombre FROM DetalleEtiquetadoArticulo LEFT OUTER JOIN DetalleDiseñoEtiquetas ON DetalleEtiquetadoArticulo.IDEtiqueta = DetalleDiseñoEtiquetas.Indice AND  DetalleEtiquetadoArticulo.NDiseñoEtiqueta = DetalleDiseñoEtiquetas.NDiseño  WHERE DetalleEtiquetadoArticulo.TipoEtiqueta = 0 AND DetalleEtiquetadoArticulo.NArticulo='" & Replace(Convert.ToString(Fila.Cells(cNArticulo.Name).Value), "'", "''") & "'" & NDiseños, dtDisEtiqueta)
                For Each drDisEtiqueta As DataRow In dtDisEtiqueta.Rows
                    Dim CantidadEtiquetasArticulo As Integer = CInt(TextoNumerico(Fila.Cells(cCantidad.Name).Value, "0"))
                    Dim CantidadEtiquetasDiseño As Integer = ExtraeCampo(drDisEtiqueta("NCopias"), , "dd/MM/yy")
                    ' Worked example: a grid quantity of 3 and NCopias of 2 queue 6 labels for
                    ' that design.
                    Dim CantidadEtiquetasTotal As Integer = CantidadEtiquetasArticulo * CantidadEtiquetasDiseño

                    Call clsDiseñosEtiquetas.AñadirArticuloAlBufer(Fila.Cells(cNArticulo.Name).Value, Fila.Cells(cTalla.Name).Value, Fila.Cells(cColor.Name).Value, CantidadEtiquetasTotal, Me.lbCliente.Tag, Me.lbTarifa.Tag, Fila.Cells(cNLote.Name).Value, CantidadMateriasPrimas)

                    'Imprime las etiquetas de la Cola de Impresion
                    Call clsDiseñosEtiquetas.ImprimirArticuloEtiquetadora(drDisEtiqueta("Nombre"), Aplicacion.ColaImpresionEtiquetasArticulos, Aplicacion.ImagenesImpresionEtiquetasArticulos, Aplicacion.FichaTecnicaImpresionEtiquetasArticulos, Aplicacion.ColaImpresionEtiquetasMateriasPrimasArticulo, Aplicacion.FichaTecnicaImpresionEtiquetasMateriasPrimas, Me.cbImpresoraEtiquetas.Text)
                Next
            Next

        End If

        ' The dialog closes after printing in both modes; only the missing design check above
        ' keeps it open.
        Me.Close()

    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        ' Removes every selected row from the grid, so those articles are not buffered when the
        ' user accepts.
        For Each Fila As DataGridViewRow In Tabla.SelectedRows
            Me.Tabla.Rows.Remove(Fila)
        Next
    End Sub
    Private Sub Tabla_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles Tabla.EditingControlShowing

        ' Attaches the formatting handler only when the edited cell is in the Cantidad column, so
        ' other columns accept free text.
        If Me.Tabla.SelectedCells.Count > 0 Then
            If Me.Tabla.SelectedCells(0).ColumnIndex = cCantidad.Index Then
                EditingControlNum = CType(e.Control, DataGridViewTextBoxEditingControl)
                AddHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
            End If
        End If
    End Sub
    Public Sub editingControlNum_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Applies FormatoTextBox with mode 1 to the quantity text while it is typed.
        FormatoTextBox(sender, 1)
    End Sub
    Private Sub Tabla_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellEndEdit
        If Not EditingControlNum Is Nothing Then
            ' Detaching here matters because the grid reuses its editing control, and without this
            ' step handlers would pile up on every edit.
            RemoveHandler EditingControlNum.TextChanged, AddressOf editingControlNum_TextChanged
        End If
    End Sub

    Private Sub Tabla_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles Tabla.RowValidating
        If Tabla.SelectedCells.Count > 0 Then
            ' Blocks leaving a row whose quantity is DBNull, so the user must enter a value before
            ' moving on.
            If IsDBNull(Tabla.Rows(e.RowIndex).Cells(cCantidad.Index).Value) Then
                MsgBox("Debe especificar una cantidad", MsgBoxStyle.Information)
                e.Cancel = True
            End If
        End If
    End Sub
    Private Sub rbEtiqueta_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEtiqueta.CheckedChanged
        CambioTipoEtiquetado()
    End Sub
    Private Sub rbEtiquetaArticulo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbEtiquetaArticulo.CheckedChanged
        CambioTipoEtiquetado()
    End Sub
    Private Sub CambioTipoEtiquetado()
        If rbEtiqueta.Checked Then
            ' The design combo only matters in the independent mode; the integrated mode takes
            ' design names from the database per article.
            cbDiseñosEtiquetadora.Visible = True
        Else
            cbDiseñosEtiquetadora.Visible = False
        End If
    End Sub

    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim Buscador As New dlgBuscador
        Buscador.TipoBuscador = dlgBuscador.Buscadores.Clientes
        Buscador.Owner = Me
        Buscador.ShowDialog()
        ' An empty code, as when the search is cancelled, leaves the previous client untouched.
        If Buscador.Codigo <> "" Then
            lbCliente.Text = Buscador.Nombre
            lbCliente.Tag = Buscador.Codigo
        End If
    End Sub

    Private Sub btnQuitarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitarCliente.Click
        Me.lbCliente.Text = ""
        Me.lbCliente.Tag = ""
    End Sub

    Private Sub rbTarifa_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTarifa.CheckedChanged
        ' Both radio handlers apply the same rule, driven by rbCliente: client controls are shown
        ' when it is checked, and tariff controls otherwise.
        Me.lbTarifa.Visible = Not Me.rbCliente.Checked
        Me.btnBuscarTarifa.Visible = Not Me.rbCliente.Checked
        Me.btnQuitarTarifa.Visible = Not Me.rbCliente.Checked

        Me.lbCliente.Visible = Me.rbCliente.Checked
        Me.btnBuscarCliente.Visible = Me.rbCliente.Checked
        Me.btnQuitarCliente.Visible = Me.rbCliente.Checked
    End Sub

    Private Sub rbCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbCliente.CheckedChanged
        Me.lbTarifa.Visible = Not Me.rbCliente.Checked
        Me.btnBuscarTarifa.Visible = Not Me.rbCliente.Checked
        Me.btnQuitarTarifa.Visible = Not Me.rbCliente.Checked

        Me.lbCliente.Visible = Me.rbCliente.Checked
        Me.btnBuscarCliente.Visible = Me.rbCliente.Checked
        Me.btnQuitarCliente.Visible = Me.rbCliente.Checked
    End Sub
    Private Sub btnBuscarTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarTarifa.Click
        ' Searches tariff groups or plain tariffs depending on the application setting. Either way
        ' the result is stored in lbTarifa.Tag, and only a numeric code replaces the current
        ' selection.
        If Aplicacion.FuncionamientoGruposTarifas Then
            Dim DialogoTA As New dlgBuscador
            DialogoTA.Owner = Me
            DialogoTA.TipoBuscador = dlgBuscador.Buscadores.GruposDeTarifas
            DialogoTA.ShowDialog()

            If IsNumeric(DialogoTA.Codigo) Then
                lbTarifa.Tag = DialogoTA.Codigo
                lbTarifa.Text = DialogoTA.Nombre
            End If
        Else
            Dim DialogoT As New dlgBuscador
            DialogoT.Owner = Me
            DialogoT.TipoBuscador = dlgBuscador.Buscadores.Tarifas
            DialogoT.ShowDialog()
            If IsNumeric(DialogoT.Codigo) Then
                lbTarifa.Tag = DialogoT.Codigo
                lbTarifa.Text = DialogoT.Nombre
            End If
        End If
    End Sub

    Private Sub btnQuitarTarifa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitarTarifa.Click
        Me.lbTarifa.Text = ""
        ' Resets the tariff to the "-1" no-selection marker that is passed to the buffer on
        ' accept.
        Me.lbTarifa.Tag = "-1"
    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick

    End Sub
End Class
