' Handles the grids, panels and buttons of the article form's labelling, related-article,
' customer, supplier, web and quality sections, as part of the partial class frmArticulos. The
' units grid and the three packaging grids follow one pattern. EditingControlShowing hooks a
' text-format handler to the copies column's editor through the shared EditingControlTexto field,
' CellEndEdit unhooks it, and RowValidating flags rows that lack copies or a label design.
' Radio-button pairs choose which of two docked panels fills the area. Several buttons open modal
' dialogs and copy their results back into this form, and metatag generation reads the article at
' the web tariff before filling the four web text boxes.
Imports System.Web
Imports Advantech.Adam
Imports System.Web.UI

Imports cc = GestionComercial.ControladorControles
Imports rad = GestionComercial.ModuloRadioButtonCombos

Partial Public Class frmArticulos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds the second-language name, which btnGenerarMetatags_Click passes with the main name to
    ''' each of the four metatag generators.
    ''' </summary>
    Friend WithEvents txtNombreIng As System.Windows.Forms.TextBox

#Region " Seccion Envasado"

#End Region

    ''' <summary>
    ''' WithEvents on these controls is what lets Handles clauses attach handlers to them, as
    ''' rbNivelesSaldoUnica_CheckedChanged does; the two panels are shown one at a time by
    ''' MostrarTablaNivelesSaldo.
    ''' </summary>
    Friend WithEvents rbNivelesSaldoUnica As System.Windows.Forms.RadioButton
    Friend WithEvents PanelNivelesSaldoCombinacion As System.Windows.Forms.Panel
    Friend WithEvents PanelNivelesSaldoUnica As System.Windows.Forms.Panel
    ''' <summary>
    ''' Each time metatags are generated, both boxes are overwritten rather than appended to, so
    ''' hand edits are lost on the next generation.
    ''' </summary>
    Friend WithEvents txtMetaKeywords As System.Windows.Forms.TextBox
    Friend WithEvents txtMetaDescripcion As System.Windows.Forms.TextBox

#Region "Eventos Formulario"

#Region "Eventos Controles Unidades "

    ''' <summary>
    ''' Removes the copies-column text handler when edit mode ends. The grid reuses its editing
    ''' control across cells, so without this the handler would stay attached and also format text
    ''' typed in other columns. Removing a handler that was never added does nothing, so the call is
    ''' harmless after editing a column that never attached it.
    ''' </summary>
    Private Sub dgUnidades_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUnidades.CellEndEdit
        If Not EditingControlTexto Is Nothing Then RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNumInteger_TextChanged
    End Sub

    ''' <summary>
    ''' Handling DataError at all keeps the grid from showing its default error dialog for a bad
    ''' cell value; the handler only leaves Cancel False.
    ''' </summary>
    Private Sub dgUnidades_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgUnidades.DataError
        e.Cancel = False
    End Sub

#End Region

#Region "Eventos Controles Envasado 1"

    ''' <summary>
    ''' Attaches the whole-number text handler only when the cell being edited belongs to the copies
    ''' column. EditingControlTexto is shared with the other grids, so it holds the editor most
    ''' recently hooked here or in the sibling handlers.
    ''' </summary>
    Private Sub dgEnvasado1_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgEnvasado1.EditingControlShowing
        Dim ColumnName As String

        ' The selection check guards the CurrentCell lookup below.
        If dgEnvasado1.SelectedCells.Count > 0 Then
            ColumnName = dgEnvasado1.Columns(dgEnvasado1.CurrentCell.ColumnIndex).Name
            If ColumnName = Me.cNCopiasEnvasado1.Name Then
                EditingControlTexto = e.Control
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNumInteger_TextChanged
            End If
        End If
    End Sub
    ''' <summary>
    ''' The hook added in EditingControlShowing must be removed here, for the same reuse reason as
    ''' in dgUnidades_CellEndEdit.
    ''' </summary>
    Private Sub dgEnvasado1_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEnvasado1.CellEndEdit
        If Not EditingControlTexto Is Nothing Then RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNumInteger_TextChanged
    End Sub

    Private Sub dgEnvasado1_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgEnvasado1.DataError
        e.Cancel = False
    End Sub

#End Region

#Region "Eventos Controles Envasado 2"

    ''' <summary>
    ''' Identical to dgEnvasado1_EditingControlShowing but keyed to cNCopiasEnvasado2; a change to
    ''' one copy of this pattern usually has to be made in all three packaging grids.
    ''' </summary>
    Private Sub dgEnvasado2_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgEnvasado2.EditingControlShowing
        Dim ColumnName As String

        If dgEnvasado2.SelectedCells.Count > 0 Then
            ColumnName = dgEnvasado2.Columns(dgEnvasado2.CurrentCell.ColumnIndex).Name
            If ColumnName = Me.cNCopiasEnvasado2.Name Then
                EditingControlTexto = e.Control
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNumInteger_TextChanged
            End If
        End If
    End Sub

    Private Sub dgEnvasado2_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEnvasado2.CellEndEdit
        If Not EditingControlTexto Is Nothing Then RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNumInteger_TextChanged
    End Sub

    Private Sub dgEnvasado2_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgEnvasado2.DataError
        e.Cancel = False
    End Sub

#End Region

#Region "Eventos Controles Envasado 3"

    Private Sub dgEnvasado3_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgEnvasado3.EditingControlShowing
        Dim ColumnName As String

        If dgEnvasado3.SelectedCells.Count > 0 Then
            ColumnName = dgEnvasado3.Columns(dgEnvasado3.CurrentCell.ColumnIndex).Name
            If ColumnName = Me.cNCopiasEnvasado3.Name Then
                EditingControlTexto = e.Control
                AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNumInteger_TextChanged
            End If
        End If
    End Sub

    Private Sub dgEnvasado3_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEnvasado3.CellEndEdit
        If Not EditingControlTexto Is Nothing Then RemoveHandler EditingControlTexto.TextChanged, AddressOf editingControlNumInteger_TextChanged
    End Sub

    Private Sub dgEnvasado3_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgEnvasado3.DataError
        e.Cancel = False
    End Sub

#End Region

    ''' <summary>
    ''' Every hooked copies-column editor calls this handler. It passes the editor, not the grid
    ''' cell, to FormatoTextBox with mode 1, so the routine works on the live text as the user
    ''' types, before the cell value is committed.
    ''' </summary>
    Public Sub editingControlNumInteger_TextChanged(sender As Object, e As EventArgs)
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' Removes every selected row by always taking SelectedRows(0), because the collection shrinks
    ''' after each removal. The grid's new-row placeholder cannot be removed, so it is deselected
    ''' instead, and that is what lets the loop end. For example, with rows 2 and 5 and the new row
    ''' selected, the loop makes two removals and one deselection, and then the count is 0.
    ''' </summary>
    Private Sub btnEliminarUnidades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If dgUnidades.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else
            Do While dgUnidades.SelectedRows.Count > 0
                If Not dgUnidades.SelectedRows(0).IsNewRow Then
                    dgUnidades.Rows.Remove(dgUnidades.SelectedRows(0))
                Else
                    dgUnidades.SelectedRows(0).Selected = False
                End If
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Uses the same deletion loop as btnEliminarUnidades_Click on the first packaging grid, with
    ''' the same message when nothing is selected.
    ''' </summary>
    Private Sub btnEnvasado1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If dgEnvasado1.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else
            Do While dgEnvasado1.SelectedRows.Count > 0
                If Not dgEnvasado1.SelectedRows(0).IsNewRow Then
                    dgEnvasado1.Rows.Remove(dgEnvasado1.SelectedRows(0))
                Else
                    dgEnvasado1.SelectedRows(0).Selected = False
                End If
            Loop
        End If
    End Sub

    Private Sub btnEnvasado2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If dgEnvasado2.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else
            Do While dgEnvasado2.SelectedRows.Count > 0
                If Not dgEnvasado2.SelectedRows(0).IsNewRow Then
                    dgEnvasado2.Rows.Remove(dgEnvasado2.SelectedRows(0))
                Else
                    dgEnvasado2.SelectedRows(0).Selected = False
                End If
            Loop
        End If
    End Sub

    Private Sub btnEnvasado3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If dgEnvasado3.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else
            Do While dgEnvasado3.SelectedRows.Count > 0
                If Not dgEnvasado3.SelectedRows(0).IsNewRow Then
                    dgEnvasado3.Rows.Remove(dgEnvasado3.SelectedRows(0))
                Else
                    dgEnvasado3.SelectedRows(0).Selected = False
                End If
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Sets the row's error text but never sets e.Cancel, so the user can still leave an incomplete
    ''' row and the check only warns. Because of the ElseIf, only the first missing field is
    ''' reported: a row that lacks both copies and a design shows the copies message.
    ''' </summary>
    Private Sub dgUnidades_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgUnidades.RowValidating

        'Comprobamos que se hayan facilitado todos los datos obligatorios.
        If Not dgUnidades.Rows(e.RowIndex).IsNewRow Then
            ' Clearing first lets a row that has since been completed lose its old message.
            dgUnidades.Rows(e.RowIndex).ErrorText = ""
            If dgUnidades(Me.cNCopiasUnidad.Name, e.RowIndex).Value Is Nothing Then
                dgUnidades.Rows(e.RowIndex).ErrorText = "Debe especificar el número de copias"
            ElseIf dgUnidades(Me.cDiseñoEtiquetaUnidad.Name, e.RowIndex).Value Is Nothing Then
                dgUnidades.Rows(e.RowIndex).ErrorText = "Debe especificar el diseño de etiqueta"
            Else
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unlike dgUnidades_RowValidating, the two checks here are separate Ifs. When both values are
    ''' missing, the design message overwrites the copies message and only the design message is
    ''' shown. As in the units grid, e.Cancel is left untouched and the row can still be left.
    ''' </summary>
    Private Sub dgEnvasado1_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgEnvasado1.RowValidating

        'Comprobamos que se hayan facilitado todos los datos obligatorios.
        If Not dgEnvasado1.Rows(e.RowIndex).IsNewRow Then
            dgEnvasado1.Rows(e.RowIndex).ErrorText = ""
            If dgEnvasado1(Me.cNCopiasEnvasado1.Name, e.RowIndex).Value Is Nothing Then
                dgEnvasado1.Rows(e.RowIndex).ErrorText = "Debe especificar el número de copias"
            End If

            If dgEnvasado1(Me.cDiseñoEtiquetaEnvasado1.Name, e.RowIndex).Value Is Nothing Then
                dgEnvasado1.Rows(e.RowIndex).ErrorText = "Debe especificar el diseño de etiqueta"
            End If


        End If
    End Sub

    ''' <summary>
    ''' Runs the same two independent checks as the first packaging grid; when both fail, the later
    ''' message wins.
    ''' </summary>
    Private Sub dgEnvasado2_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgEnvasado2.RowValidating

        'Comprobamos que se hayan facilitado todos los datos obligatorios.
        If Not dgEnvasado2.Rows(e.RowIndex).IsNewRow Then
            dgEnvasado2.Rows(e.RowIndex).ErrorText = ""
            If dgEnvasado2(Me.cNCopiasEnvasado2.Name, e.RowIndex).Value Is Nothing Then
                dgEnvasado2.Rows(e.RowIndex).ErrorText = "Debe especificar el número de copias"
            End If

            If dgEnvasado2(Me.cDiseñoEtiquetaEnvasado2.Name, e.RowIndex).Value Is Nothing Then
                dgEnvasado2.Rows(e.RowIndex).ErrorText = "Debe especificar el diseño de etiqueta"
            End If
        End If
    End Sub

    Private Sub dgEnvasado3_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgEnvasado3.RowValidating

        'Comprobamos que se hayan facilitado todos los datos obligatorios.
        If Not dgEnvasado3.Rows(e.RowIndex).IsNewRow Then
            dgEnvasado3.Rows(e.RowIndex).ErrorText = ""
            If dgEnvasado3(Me.cNCopiasEnvasado3.Name, e.RowIndex).Value Is Nothing Then
                dgEnvasado3.Rows(e.RowIndex).ErrorText = "Debe especificar el número de copias"
            End If

            If dgEnvasado3(Me.cDiseñoEtiquetaEnvasado3.Name, e.RowIndex).Value Is Nothing Then
                dgEnvasado3.Rows(e.RowIndex).ErrorText = "Debe especificar el diseño de etiqueta"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the Intrastat code through FormatoTextBox with mode 58 on every text change; the
    ''' copies editors use the same routine with mode 1.
    ''' </summary>
    Private Sub txtCodigoIntrastat_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigoIntrastat.TextChanged
        FormatoTextBox(sender, 58)
    End Sub

#Region "Eventos Niveles de saldo"


    ''' <summary>
    ''' Both radio buttons of the pair call MostrarTablaNivelesSaldo. CheckedChanged fires on
    ''' unchecking as well as on checking, so one switch runs it twice with the same outcome.
    ''' </summary>
    Private Sub rbNivelesSaldoUnica_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbNivelesSaldoUnica.CheckedChanged
        MostrarTablaNivelesSaldo()
    End Sub

    ''' <summary>
    ''' Only rbNivelesSaldoUnica.Checked decides the layout: when it is checked the single panel is
    ''' shown, otherwise the combination panel is shown. Docking the visible panel to Fill makes it
    ''' take the whole area while the other panel is hidden.
    ''' </summary>
    Private Sub MostrarTablaNivelesSaldo()
        If rbNivelesSaldoUnica.Checked Then
            PanelNivelesSaldoUnica.Visible = True
            PanelNivelesSaldoUnica.Dock = DockStyle.Fill

            PanelNivelesSaldoCombinacion.Visible = False
        Else
            PanelNivelesSaldoCombinacion.Visible = True
            PanelNivelesSaldoCombinacion.Dock = DockStyle.Fill

            PanelNivelesSaldoUnica.Visible = False
        End If


    End Sub

    Private Sub rbNivelesSaldoCombinacion_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbNivelesSaldoCombinacion.CheckedChanged
        MostrarTablaNivelesSaldo()
    End Sub

    ''' <summary>
    ''' Editing is allowed only past the first column, when txtCodigo.Tag holds a number and Guardar
    ''' is enabled. And does not short-circuit, so all three tests are evaluated, and a double-click
    ''' on column 0 of a saved article also gets the message.
    ''' </summary>
    Private Sub dgCombinacionesNivelesSaldo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCombinacionesNivelesSaldo.CellDoubleClick
        If e.ColumnIndex > 0 And IsNumeric(txtCodigo.Tag) And btnGuardar.Enabled Then
            CargarDatosCombinacionNivelesSaldo(e.ColumnIndex, e.RowIndex)
        Else
            MsgBox("Solo se pueden editar las combinaciones si el articulo está guardado y se está modificando.", MsgBoxStyle.Information)
        End If

    End Sub

#End Region

    Private Sub dgUnidades_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgUnidades.CellContentClick

    End Sub

    ''' <summary>
    ''' Uses the same removal loop as the other delete buttons, but shows no message when nothing is
    ''' selected; the loop simply does not run.
    ''' </summary>
    Private Sub btnEliminarEtiqueta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarEtiqueta.Click
        Do While dgUnidades.SelectedRows.Count > 0
            If Not dgUnidades.SelectedRows(0).IsNewRow Then
                dgUnidades.Rows.Remove(dgUnidades.SelectedRows(0))
            Else
                dgUnidades.SelectedRows(0).Selected = False
            End If
        Loop
    End Sub

    Private Sub dgCombinacionesFT_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgCombinacionesFT.CellContentClick

    End Sub

    Private Sub dgEnvasado1_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEnvasado1.CellContentClick

    End Sub

    ''' <summary>
    ''' Opens the rates dialog modally and then reloads the rates for the current code whatever the
    ''' user did there, so changes made in the dialog show at once.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim dl As New dlgTasas

        dl.Owner = Me
        dl.ShowDialog()

        Call CargaTasas(txtCodigo.Text)
    End Sub

    Private Sub dgColores_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgColores.CellContentClick

    End Sub

    ''' <summary>
    ''' Adds the articles picked in a multi-select search to dgRelacionados and skips any already
    ''' present. Each candidate is checked by a linear scan of the grid's cNarticulo cells and then
    ''' loaded by exact article number. A row is added only when the loaded NArticulo is above 0, so
    ''' an article that is not found is dropped with no message.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim dlg As New dlgBuscadorArticulos
        Dim Existe As Boolean

        dlg.Owner = Me
        dlg.SeleccionMultiple = True
        dlg.ShowDialog()

        If dlg.OK Then
            If Not dlg.Articulos Is Nothing Then
                For j As Integer = 0 To dlg.Articulos.GetLength(0) - 1
                    Existe = False

                    For Each Fila As DataGridViewRow In dgRelacionados.Rows
                        If Fila.Cells(cNarticulo.Name).Value = dlg.Articulos(j) Then
                            Existe = True
                            Exit For
                        End If
                    Next

                    If Existe = False Then
                        Dim DatosArticulo As New clsDatosArticulo

                        DatosArticulo.CargarDatosDesdeColumna(dlg.Articulos(j), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", "", False, "", "")

                        If DatosArticulo.NArticulo > 0 Then
                            dgRelacionados.Rows.Add()
                            dgRelacionados.Rows(dgRelacionados.Rows.Count - 1).Cells(cNarticulo.Name).Value = DatosArticulo.NArticulo
                            dgRelacionados.Rows(dgRelacionados.Rows.Count - 1).Cells(cDescripcion.Name).Value = DatosArticulo.Nombre
                        End If
                    End If
                Next
            End If
        End If
        ' The dialog is disposed here whether or not the user confirmed.
        dlg.Dispose()
    End Sub

    ''' <summary>
    ''' Removes the selected related articles with the same loop as the packaging grids.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If dgRelacionados.SelectedRows.Count = 0 Then
            MsgBox("Seleccione una o mas filas para eliminarlas", MsgBoxStyle.Information)
        Else
            Do While dgRelacionados.SelectedRows.Count > 0
                If Not dgRelacionados.SelectedRows(0).IsNewRow Then
                    dgRelacionados.Rows.Remove(dgRelacionados.SelectedRows(0))
                Else
                    dgRelacionados.SelectedRows(0).Selected = False
                End If
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Relates the article shown and the articles of its related list among themselves for the
    ''' web, as the article management window does with the selected articles.
    ''' </summary>
    Private Sub btnRelacionarArticulosWebEntreSi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRelacionarArticulosWebEntreSi.Click
        ' Requires a code and at least one grid row before asking for confirmation. The table
        ' starts with the current article and then takes each related article except the
        ' placeholder row and the current article itself, so the current article appears once. For
        ' example, code 100 with rows 200, 100 and 300 gives 100, 200, 300.
        If txtCodigo.Text <> "" AndAlso dgRelacionados.Rows.Count > 0 Then
            Dim tbArticulos As New dsAplicacion.ArticulosDataTable

            If MsgBox("¿Está seguro de eliminar las relaciones existentes y relacionar entre si a los artículos relacionados?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                tbArticulos.AddArticulosRow(txtCodigo.Text)
                For Each Fila As DataGridViewRow In dgRelacionados.Rows
                    If Not Fila.IsNewRow AndAlso CStr(Fila.Cells(cNarticulo.Name).Value) <> txtCodigo.Text Then
                        tbArticulos.AddArticulosRow(Fila.Cells(cNarticulo.Name).Value)
                    End If
                Next
                clsDatosArticulo.RelacionarArticulosWeb(tbArticulos)
            End If
        Else
            MsgBox("Añada uno o mas artículos relacionados para relacionarlos entre si.", MsgBoxStyle.Exclamation)
        End If
    End Sub

#Region " Control Clientes"

    ''' <summary>
    ''' Shows the customer box and its search button only while the check is on. Focus is set after
    ''' the box becomes visible, because a hidden control cannot take focus.
    ''' </summary>
    Private Sub chCliente_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chCliente.CheckedChanged
        If chCliente.Checked Then
            txtCliente.Visible = True
            btnBuscarCliente.Visible = True
            txtCliente.Focus()
        Else
            txtCliente.Visible = False
            btnBuscarCliente.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Copies the customer's name, not its code, into txtCliente, and only when the search returned
    ''' a code; cancelling leaves the box as it was.
    ''' </summary>
    Private Sub btnBuscarCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarCliente.Click
        Dim dl As New dlgBuscador

        dl.Owner = Me
        dl.TipoBuscador = dlgBuscador.Buscadores.Clientes
        dl.Cargar = True
        dl.ShowDialog()
        If dl.Codigo <> "" Then txtCliente.Text = dl.Nombre
        dl.Dispose()
    End Sub

#End Region

#Region "Control Proveedores"

    ''' <summary>
    ''' Follows the same show-and-focus pattern as chCliente_CheckedChanged, here for the supplier
    ''' controls.
    ''' </summary>
    Private Sub chProveedor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chProveedor.CheckedChanged
        If chProveedor.Checked Then
            txtProveedor.Visible = True
            btnBuscarProveedor.Visible = True
            txtProveedor.Focus()
        Else
            txtProveedor.Visible = False
            btnBuscarProveedor.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Follows the same flow as btnBuscarCliente_Click with the Proveedores search type; the name
    ''' goes to txtProveedor.
    ''' </summary>
    Private Sub btnBuscarProveedor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscarProveedor.Click
        Dim dl As New dlgBuscador

        dl.Owner = Me
        dl.TipoBuscador = dlgBuscador.Buscadores.Proveedores
        dl.Cargar = True
        dl.ShowDialog()
        If dl.Codigo <> "" Then txtProveedor.Text = dl.Nombre
        dl.Dispose()
    End Sub

#End Region

#Region "Eventos Importar Artículos"

    ''' <summary>
    ''' Shows the import dialog modally; nothing on this form is reloaded afterwards.
    ''' </summary>
    Private Sub btnImportarArticulos_Click(sender As System.Object, e As System.EventArgs) Handles btnImportarArticulos.Click
        Dim dl As New dlgImpArticulos

        dl.Owner = Me
        dl.ShowDialog()
    End Sub

#End Region

#Region "Eventos Web"

#Region "General"

    ''' <summary>
    ''' Builds the web description, keywords, title and friendly URL from the form's text plus a
    ''' barcode and a VAT-inclusive price read from the database. The article is loaded at the web
    ''' tariff when one is flagged; otherwise the lookup gets NTarifaWeb as it was initialised.
    ''' </summary>
    Private Sub btnGenerarMetatags_Click(sender As System.Object, e As System.EventArgs) Handles btnGenerarMetatags.Click

        Dim GeneradorMetatags As New clsConfiguracionMetatags
        Dim DatosArticulo As New clsDatosArticulo
        Dim CodigoBarras As String = ""
        Dim PVPIva As String = ""

        Dim DtTarifasWeb As New DataTable
        Dim NTarifaWeb As String = ""


        ' If several tariffs are flagged as web tariffs, only the first row returned is used.
        ConsultaSQL("Select NTarifa from Tarifas WHere Tarifas.TarifaWeb='True' ", DtTarifasWeb, -1)
        Dim PrecioConIva As Decimal
        'Si hay una tarifa web la usamos
        If DtTarifasWeb.Rows.Count > 0 Then
            NTarifaWeb = CStr(ExtraeCampo(DtTarifasWeb.Rows(0)("NTarifa"), "", "dd/MM/yy"))
        End If

        DatosArticulo.CargarDatosDesdeColumna(txtCodigo.Text, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", "", NTarifaWeb, False, "", "")

        ' When the article is not found, the barcode and price stay blank for the generators.
        If DatosArticulo.NArticulo > 0 Then
            CodigoBarras = DatosArticulo.CodBarras

            ' Adds VAT as a percentage: a sale price of 10 with ValorIVA 21 gives 10 × 1.21 =
            ' 12.10. N2 formats it with two decimals and the current culture's separators, so the
            ' generators receive text such as 12.10 or 12,10.
            PrecioConIva = DatosArticulo.PrecioVenta * (1 + DatosArticulo.ValorIVA / 100)
            PVPIva = PrecioConIva.ToString("N2")
        End If

        ' All four generators receive the same nine values in the same order, so a change to the
        ' argument list means changing each call.
        txtMetaDescripcion.Text = GeneradorMetatags.GenerarMetaDescripcion(txtReferencia.Text, txtNombre.Text, txtNombreIng.Text, txtCodigo.Text, lbFamilia.Text, lbSubFamilia.Text, lbMarca.Text, CodigoBarras, PVPIva)
        txtMetaKeywords.Text = GeneradorMetatags.GenerarMetaKeywords(txtReferencia.Text, txtNombre.Text, txtNombreIng.Text, txtCodigo.Text, lbFamilia.Text, lbSubFamilia.Text, lbMarca.Text, CodigoBarras, PVPIva)
        txtMetaTitulo.Text = GeneradorMetatags.GenerarMetaTitulo(txtReferencia.Text, txtNombre.Text, txtNombreIng.Text, txtCodigo.Text, lbFamilia.Text, lbSubFamilia.Text, lbMarca.Text, CodigoBarras, PVPIva)
        txtUrlAmigable.Text = GeneradorMetatags.GenerarURLAmigable(txtReferencia.Text, txtNombre.Text, txtNombreIng.Text, txtCodigo.Text, lbFamilia.Text, lbSubFamilia.Text, lbMarca.Text, CodigoBarras, PVPIva)

    End Sub

    ''' <summary>
    ''' Opens the web export dialog modally; its result is not read.
    ''' </summary>
    Private Sub btnExportarWeb_Click(sender As System.Object, e As System.EventArgs) Handles btnExportarWeb.Click
        Dim dl As New dlgInicio

        dl.Owner = Me
        dl.ShowDialog()
    End Sub

#Region "Mover Artículos Web"

    Private Sub ArbolFamilias_AfterCheck(sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs) Handles ArbolFamilias.AfterCheck

    End Sub

    Private Sub ArbolFamilias_AfterSelect(sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs) Handles ArbolFamilias.AfterSelect

    End Sub

#End Region

#End Region

#Region "Eventos Calidad"

    ''' <summary>
    ''' The template-editing panel simply follows the check box.
    ''' </summary>
    Private Sub ckModificarPlantillaCalidad_CheckedChanged(sender As Object, e As EventArgs) Handles ckModificarPlantillaCalidad.CheckedChanged
        pModificarPlantillaCalidad.Visible = ckModificarPlantillaCalidad.Checked
    End Sub


    ''' <summary>
    ''' Unchecking also raises CheckedChanged, so this handler also runs when the user moves to the
    ''' other quality option.
    ''' </summary>
    Private Sub rbInfoCalidadUnica_CheckedChanged(sender As Object, e As EventArgs) Handles rbInfoCalidadUnica.CheckedChanged
        MostrarTablaCalidad()
    End Sub

    ''' <summary>
    ''' Works as the same two-panel switch as MostrarTablaNivelesSaldo, decided only by
    ''' rbInfoCalidadUnica.Checked.
    ''' </summary>
    Private Sub MostrarTablaCalidad()
        If rbInfoCalidadUnica.Checked Then
            PanelCalidadUnica.Visible = True
            PanelCalidadUnica.Dock = DockStyle.Fill

            PanelCalidadCombinacion.Visible = False
        Else
            PanelCalidadCombinacion.Visible = True
            PanelCalidadCombinacion.Dock = DockStyle.Fill

            PanelCalidadUnica.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the quality columns for the template chosen in cbPlantillasCalidad. No table of the
    ''' program holds the fields of a quality template, so the grid is only emptied.
    ''' </summary>
    Private Sub CargarColumnasCalidad()
        dgListaColumnasCalidad.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Runs on every selection change, including changes made from code.
    ''' </summary>
    Private Sub cbPlantillasCalidad_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbPlantillasCalidad.SelectedIndexChanged
        Call CargarColumnasCalidad()
    End Sub


#End Region


#End Region

#End Region

End Class
