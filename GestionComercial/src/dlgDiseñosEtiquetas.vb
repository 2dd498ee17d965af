' Maintains label designs: a list of stored designs, a header with code, reference and name, and a
' grid of label documents, each with a printer and an optional printer template. Selecting a list
' item rebuilds the shared diseño object from its code, and ActualizarDatosControles copies it
' into the controls. Habilitar switches between browsing and editing, and Modificar must run
' before the grid accepts changes. Each grid row keeps its binary data in Tags: the Crystal report
' bytes on the document cell and the template bytes on the template cell. On save,
' ActualizarDatosClase copies the header and the grid back into diseño before Guardar runs.
Imports CList.Controld
Imports Microsoft.Win32
Imports System.Linq
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing

Public Class dlgDiseñosEtiquetas

    Public Ok As Boolean

    ''' <summary>
    ''' The design shown on the form; selecting an item, cancelling or deleting replaces it with a
    ''' new instance, so never keep a reference to it.
    ''' </summary>
    Public diseño As New clsDiseñosEtiquetas

    Private Sub dlgDiseñosEtiquetas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Shortcuts act only without Shift; Escape cancels while editing (Cancelar enabled) and
        ' closes the form otherwise.
        If Not e.Shift Then
            Select Case e.KeyCode
                Case Keys.F3  'Modificar
                    btnModificar.PerformClick()

                Case Keys.Escape
                    If btnCancelar.Enabled Then btnCancelar.PerformClick() Else btnCerrar.PerformClick()

                Case Keys.F4  'Guardar
                    btnGuardar.PerformClick()

                Case Keys.F6 'Guardar registro plantilla.
                    btnGuardarRegistro.PerformClick()

                Case Keys.Enter
                    ' Enter stays in the observations box so it can take new lines; elsewhere
                    ' SendEnter passes focus on.
                    If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                    ModuloComun.SendEnter(Me)
            End Select
        End If
    End Sub

    Private Sub ActualizarDatosControles()
        txtCodigo.Text = diseño.NDiseño
        txtReferencia.Text = diseño.Referencia
        txtDescripcion.Text = diseño.Nombre

        dgDiseños.Rows.Clear()

        ' Each row Tag keeps the document's Indice, and the document cell shows its name.
        For Each dr As DataRow In diseño.TablaDocumentos.Rows
            dgDiseños.Rows.Add()
            dgDiseños.Rows.Item(dgDiseños.Rows.Count - 1).Tag = ModuloComun.ExtraeCampo(dr.Item("Indice"), "", "dd/MM/yy")
            dgDiseños.Rows.Item(dgDiseños.Rows.Count - 1).Cells(cDocumento.Name).Value = ModuloComun.ExtraeCampo(dr.Item("Nombre"), "", "dd/MM/yy")

            ' Each row gets its own combo cell listing the installed printers; a stored printer is
            ' used as is, and an empty one falls back to the first printer.
            Dim item As New DataGridViewComboBoxCell
            For Each nom As String In PrinterSettings.InstalledPrinters
                item.Items.Add(nom)
            Next
            If PrinterSettings.InstalledPrinters.Count > 0 Then
                If ModuloComun.ExtraeCampo(dr.Item("Impresora"), "", "dd/MM/yy") = "" Then
                    item.Value = item.Items(0)
                Else
                    item.Value = ModuloComun.ExtraeCampo(dr.Item("Impresora"), "", "dd/MM/yy")
                End If
            End If
            dgDiseños.Rows.Item(dgDiseños.Rows.Count - 1).Cells(cImpresora.Index) = item

            ' Report bytes and the template are loaded only for rows that have a name; a missing
            ' Plantilla leaves the template cell empty with a Nothing Tag.
            If ModuloComun.ExtraeCampo(dr.Item("Nombre"), "", "dd/MM/yy") <> "" Then
                Dim bytes As Byte() = ModuloComun.ExtraeCampo(dr.Item("Informe"), "", "dd/MM/yy")
                dgDiseños.Rows.Item(dgDiseños.Rows.Count - 1).Cells(cDocumento.Name).Tag = bytes

                Dim plantilla As Byte() = ModuloComun.ExtraeCampo(dr.Item("Plantilla"), Nothing, "dd/MM/yy")
                If Not IsNothing(plantilla) Then
                    dgDiseños.Rows.Item(dgDiseños.Rows.Count - 1).Cells(cPlantilla.Name).Tag = plantilla
                    dgDiseños.Rows.Item(dgDiseños.Rows.Count - 1).Cells(cPlantilla.Name).Value = ModuloComun.ExtraeCampo(dr.Item("NomPlantilla"), "", "dd/MM/yy")
                Else
                    dgDiseños.Rows.Item(dgDiseños.Rows.Count - 1).Cells(cPlantilla.Name).Tag = Nothing
                    dgDiseños.Rows.Item(dgDiseños.Rows.Count - 1).Cells(cPlantilla.Name).Value = ""
                End If

            End If

        Next
    End Sub

    Private Sub ActualizarDatosClase()
        diseño.NDiseño = CInt(ModuloComun.TextoNumerico(txtCodigo.Text, "0", -1, False))
        diseño.Referencia = txtReferencia.Text
        diseño.Nombre = txtDescripcion.Text
        ' The grid itself is assigned, together with its row and cell Tags holding the document
        ' index, report bytes and template bytes.
        diseño.TablaDocumentos2 = dgDiseños
    End Sub

    Private Sub dlgDiseñosEtiquetas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form opens in browsing mode with Ok false, and the list is filled before the printer
        ' combos.
        Habilitar(False)
        Ok = False
        GeneraTabla()
        CargarComboImpresoras()
    End Sub

    Private RutaRegistroPlantilla = "Printers\\DevModePerUser\\"
    ''' <summary>
    ''' Copies the current user's stored printer settings (the binary value under
    ''' Printers\DevModePerUser named after the printer) into the template cell of the selected grid
    ''' row. The printer name comes from the first ImpresoraEtiquetas row of the local data, not
    ''' from the row's own printer, and the template cell's value is set to 1.
    ''' </summary>
    Private Sub LeerRegistroPlantilla()
        If dgDiseños.SelectedCells.Count > 0 Then
            If Not dgDiseños.Rows(dgDiseños.SelectedCells(0).RowIndex).IsNewRow Then
                Dim clases As New clsDatosLocales
                Dim impresora As dsDatosLocales.ImpresoraEtiquetasRow = clases.DatosLocales.ImpresoraEtiquetas(0)
                Dim nombreImpresora As String = impresora.NombreImpresora
                Dim regApp = Registry.CurrentUser.OpenSubKey(RutaRegistroPlantilla, True)
                If regApp Is Nothing Then
                    MsgBox("No se encuentra la plantilla. Revise la impresora seleccionada.")
                    Exit Sub
                End If
                If Not regApp Is Nothing Then
                    Dim plantilla As Byte() = CType(regApp.GetValue(nombreImpresora, ""), Byte())
                    dgDiseños.Rows.Item(dgDiseños.SelectedCells(0).RowIndex).Cells(cPlantilla.Name).Value = 1
                    dgDiseños.Rows.Item(dgDiseños.SelectedCells(0).RowIndex).Cells(cPlantilla.Name).Tag = plantilla
                End If
                regApp.Close()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Habilit true means editing: the design list and the search button are locked, and Guardar,
    ''' Cancelar and the grid are opened.
    ''' </summary>
    Private Sub Habilitar(ByVal Habilit As Boolean)
        Tabla.Enabled = Not Habilit
        btnGuardar.Enabled = Habilit
        btnCancelar.Enabled = Habilit
        btnGuardarRegistro.Enabled = Not Habilit

        ModuloComun.HabilitarControlesForm(gbDatos, Habilit)
        ' Code, reference and name stay read-only in both modes, even after HabilitarControlesForm
        ' has enabled the group.
        txtCodigo.ReadOnly = True
        txtDescripcion.ReadOnly = True
        txtReferencia.ReadOnly = True
        ' Modificar can only be pressed for a stored design (NDiseñoModificando above 0) and never
        ' while editing.
        If diseño.NDiseñoModificando > 0 Then
            btnModificar.Enabled = Not Habilit
        Else
            btnModificar.Enabled = False
        End If
        dgDiseños.ReadOnly = Not Habilit
    End Sub

    ''' <summary>
    ''' Reloads the design list and selects the design being edited again by matching its code in
    ''' the first column, for example code 3 selects the item whose text is "3".
    ''' </summary>
    Private Sub GeneraTabla()
        Dim item As Integer = 0

        If diseño.NDiseñoModificando > 0 Then item = diseño.NDiseñoModificando

        Dim tablaDatos As DataTable = clsDiseñosEtiquetas.CargarTablaDiseños()

        ModuloComun.ListaData(tablaDatos, Me.Tabla, False)

        If item > 0 Then
            For Each dr As ListViewItem In Me.Tabla.Items
                If dr.Text = CStr(item) Then
                    dr.Selected = True
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        ModuloComun.FormatoTextBox(sender, 1)
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            ' The selected item's text is the design code used to load it; no selection gives an
            ' empty design.
            diseño = New clsDiseñosEtiquetas(Tabla.SelectedItems(0).Text)
        Else
            diseño = New clsDiseñosEtiquetas
        End If

        ' Changing selection always leaves edit mode, and any unsaved grid changes are lost.
        Habilitar(False)
        ActualizarDatosControles()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        diseño = New clsDiseñosEtiquetas
        ActualizarDatosControles()
        Habilitar(True)
        txtReferencia.Focus()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        If diseño.NDiseñoModificando > 0 Then
            Habilitar(True)
            txtReferencia.Focus()
        End If
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim msg As String = ""

        ' EndEdit commits a cell still being edited, such as a printer picked in a combo, so it is
        ' in the grid before the copy to diseño.
        dgDiseños.EndEdit()

        Me.ValidateChildren()

        ActualizarDatosClase()

        ' After a successful save the list is rebuilt and reselects the same design; on failure
        ' the message from Guardar is shown and editing goes on.
        If diseño.Guardar(msg) Then
            Habilitar(False)
            GeneraTabla()
        Else
            MsgBox(msg, MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Habilitar(False)

        ' Cancelling reloads the stored design from its code, dropping every change made in the
        ' grid.
        If diseño.NDiseñoModificando > 0 Then
            diseño = New clsDiseñosEtiquetas(CStr(diseño.NDiseñoModificando))
        Else
            diseño = New clsDiseñosEtiquetas
        End If

        ActualizarDatosControles()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If MsgBox("¿Está seguro de eliminar el diseño '" & diseño.Referencia & "'?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            clsDiseñosEtiquetas.Eliminar(CStr(diseño.NDiseñoModificando))
            diseño = New clsDiseñosEtiquetas
            Habilitar(False)
            ActualizarDatosControles()
            GeneraTabla()
        End If
    End Sub

    Private Sub btnGuardarRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardarRegistro.Click
        Dim res As New dlgBuscador

        res.Owner = Me
        res.TipoBuscador = dlgBuscador.Buscadores.DiseñosEtiquetas

        res.ShowDialog()

        ' Selecting the matching item raises SelectedIndexChanged, which loads the design picked
        ' in the search dialog.
        If IsNumeric(res.Codigo) Then
            For index As Integer = 0 To Me.Tabla.Items.Count - 1
                If Tabla.Items(index).Text = res.Codigo Then
                    Tabla.Items(index).Selected = True
                    Tabla.EnsureVisible(index)
                End If
            Next
        End If
    End Sub

    Private Sub dgDiseños_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDiseños.CellClick

        ' Grid buttons work only while Modificar is disabled, which Habilitar sets during editing
        ' and when no stored design is loaded.
        If Not btnModificar.Enabled Then
            If e.ColumnIndex = cBuscar.Index Then
                If Abrir.ShowDialog = Windows.Forms.DialogResult.OK Then
                    If Abrir.FileName <> "" Then
                        Dim archivo As FileStream = Nothing
                        Try

                            Dim index As Integer = e.RowIndex
                            ' Choosing a file on the new-row placeholder first adds a real row to
                            ' receive it.
                            If dgDiseños.Rows.Item(e.RowIndex).IsNewRow Then
                                index = dgDiseños.Rows.Add
                            End If

                            archivo = File.Open(Abrir.FileName, FileMode.Open, FileAccess.Read)
                            ' Mid is 1-based, so LastIndexOf plus 2 starts just after the last
                            ' backslash: "C:\a\et.rpt" has its last backslash at 4, giving
                            ' "et.rpt", and the next line cuts at the dot (index 2) to give "et".
                            Dim nom As String = Mid(Abrir.FileName, Abrir.FileName.LastIndexOf("\") + 2, Abrir.FileName.Length - Abrir.FileName.LastIndexOf("\"))
                            dgDiseños.Item(cDocumento.Name, index).Value = Mid(nom, 1, nom.LastIndexOf("."))
                            ' The array is sized to the file length and put in the Tag before it
                            ' is filled; since the Tag holds the same array, Read fills the stored
                            ' bytes.
                            Dim bytes(archivo.Length - 1) As Byte
                            dgDiseños.Item(cDocumento.Name, index).Tag = bytes
                            archivo.Position = 0
                            archivo.Read(bytes, 0, archivo.Length)
                            archivo.Close()
                        Catch
                            MsgBox("No se ha podido abrir el documento", MsgBoxStyle.Information)
                        Finally
                            If archivo IsNot Nothing Then archivo.Close()
                        End Try
                    End If
                End If
            End If

            If e.ColumnIndex = cModificarInforme.Index Then
                ' Editing needs a real row that already holds report bytes.
                If e.RowIndex >= 0 AndAlso Not dgDiseños.Rows.Item(e.RowIndex).IsNewRow AndAlso dgDiseños.Item(cDocumento.Name, e.RowIndex).Tag IsNot Nothing Then
                    Dim indice As Integer = e.RowIndex
                    Dim bytes() As Byte = CType(dgDiseños.Item(cDocumento.Name, indice).Tag, Byte())

                    Dim cantidad As Integer = bytes.Length
                    ' The stored bytes are written to tempImp.rpt in the temp folder, overwriting
                    ' any earlier copy, and the Crystal designer opens that file.
                    Dim archivo As New FileStream(System.IO.Path.GetTempPath & "tempImp.rpt", FileMode.Create)
                    archivo.Write(bytes, 0, System.Convert.ToInt32(bytes.Length))
                    archivo.Close()

                    Dim appGuid As New Guid("6BFF10C6-C3F9-4EF9-A316-F37C85D5117B") 'Guid del Application de Crystal
                    Dim appobj As CRAXDDRT.Application = New CRAXDDRT.Application

                    Dim diseñador As New frmDiseñadorInfomes

                    Dim report As CRAXDDRT.Report = appobj.OpenReport(System.IO.Path.GetTempPath & "tempImp.rpt", OpenReportMethod.OpenReportByTempCopy)

                    diseñador.Report = report

                    If diseñador.ShowDialog = Windows.Forms.DialogResult.OK Then

                        Dim archivo2 As FileStream

                        ' On OK the edited report is read back from tempImp2.rpt, so the designer
                        ' must have saved it there; File.Open throws if that file does not exist.
                        archivo2 = File.Open(System.IO.Path.GetTempPath & "tempImp2.rpt", FileMode.Open)
                        Dim bytes2(archivo2.Length - 1) As Byte
                        dgDiseños.Item(cDocumento.Name, indice).Tag = bytes2
                        archivo2.Position = 0
                        archivo2.Read(bytes2, 0, archivo2.Length)
                        archivo2.Close()
                    End If
                End If

            End If

            If e.ColumnIndex = cPlantillaImpresora.Index Then
                If e.RowIndex >= 0 AndAlso Not dgDiseños.Rows.Item(e.RowIndex).IsNewRow Then
                    Dim ptf As New dlgListaPresets
                    ptf.Owner = Me
                    If ptf.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' The preset name and bytes go to the template cell of the row holding the
                        ' first selected cell.
                        dgDiseños.Rows.Item(dgDiseños.SelectedCells(0).RowIndex).Cells(cPlantilla.Name).Value = ptf.NomPreset
                        dgDiseños.Rows.Item(dgDiseños.SelectedCells(0).RowIndex).Cells(cPlantilla.Name).Tag = ptf.Preset
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Both the header combo and the shared combo cell get every installed printer, and the header
    ''' combo starts on the first one.
    ''' </summary>
    Private Sub CargarComboImpresoras()
        Dim nom As String
        For Each nom In PrinterSettings.InstalledPrinters
            cbImpresoraEtiquetas.Items.Add(nom)
            celdaImpresoras.Items.Add(nom)
        Next
        If cbImpresoraEtiquetas.Items.Count > 0 Then
            cbImpresoraEtiquetas.SelectedItem = cbImpresoraEtiquetas.Items(0)
        End If

    End Sub
    Private celdaImpresoras As New DataGridViewComboBoxCell
    Private Sub btnAñadirTallas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirTallas.Click
        ' An empty name or a cancelled input box adds nothing; the name is also used as the temp
        ' file name.
        Dim respuesta As String = InputBox("Selección de nombre de la nueva etiqueta", "Creación de nueva etiqueta", "")

        If respuesta <> "" Then
            Dim informe As Object

            ' The design code picks which report class becomes the starting layout of the new
            ' label: codes 1 to 4.
            If txtCodigo.Text = "1" Then
                informe = New EtiquetaEnBlanco
            ElseIf txtCodigo.Text = "2" Then
                informe = New EtiquetaBulto
            ElseIf txtCodigo.Text = "3" Then
                informe = New EtiquetaEnvaseProduccion
            ElseIf txtCodigo.Text = "4" Then
                informe = New EtiquetaMateriasPrimas
            End If

            Dim i As Integer = dgDiseños.Rows.Add
            ' The new row's Tag is a new document index taken from the grid's current rows.
            dgDiseños.Rows.Item(i).Tag = ObtenerIDEtiqueta()
            ' The new layout is exported as a Crystal file and read back, so the row stores the
            ' same report bytes a file chosen with Buscar would give.
            informe.ExportToDisk(ExportFormatType.CrystalReport, System.IO.Path.GetTempPath & respuesta & ".rpt")
            informe.Close()
            informe.Dispose()

            Dim archivo As FileStream

            archivo = File.Open(System.IO.Path.GetTempPath & respuesta & ".rpt", FileMode.Open)
            dgDiseños.Item(cDocumento.Name, i).Value = respuesta
            Dim bytes(archivo.Length - 1) As Byte
            dgDiseños.Item(cDocumento.Name, i).Tag = bytes

            Dim impresora As New DataGridViewComboBoxCell
            For Each nom As String In PrinterSettings.InstalledPrinters
                impresora.Items.Add(nom)
            Next
            If PrinterSettings.InstalledPrinters.Count > 0 Then
                impresora.Value = impresora.Items(0)
            End If
            ' A new row gets its own printer combo, set to the first installed printer when any
            ' exist.
            dgDiseños.Item(cImpresora.Name, i) = impresora

            archivo.Position = 0
            archivo.Read(bytes, 0, archivo.Length)

            archivo.Close()
        End If
    End Sub

    Private Function ObtenerIDEtiqueta() As Integer
        ' Returns one more than the highest row Tag; rows without a Tag, such as the new row,
        ' count as 0. For example, Tags 3 and 7 give 8.
        Dim id As Integer

        For Each fila As DataGridViewRow In dgDiseños.Rows
            If CInt(fila.Tag) > id Then id = CInt(fila.Tag)
        Next

        Return id + 1
    End Function

    Private Sub btnEliminarTallas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarTallas.Click
        If dgDiseños.SelectedCells.Count > 0 Then
            If Not dgDiseños.Rows(dgDiseños.SelectedCells(0).RowIndex).IsNewRow Then
                If MsgBox("¿Está seguro que desea eliminar el diseño seleccionado?", MsgBoxStyle.Information Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    ' Removes only the row of the first selected cell.
                    dgDiseños.Rows.Remove(dgDiseños.Rows.Item(dgDiseños.SelectedCells(0).RowIndex))
                End If
            End If
        End If
    End Sub

    Private Sub dlgDiseñosEtiquetas_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        ' The control box is hidden again on every resize.
        Me.ControlBox = False
    End Sub

    Private Sub dgDiseños_RowValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgDiseños.RowValidating
        ' An empty document name marks the row with an error text, but the row is not cancelled,
        ' so focus can still leave it.
        If dgDiseños.Rows(e.RowIndex).Cells(cDocumento.Index).Value = "" Then
            dgDiseños.Rows.Item(e.RowIndex).ErrorText = "Debe indicar un nombre de etiqueta"
        Else
            dgDiseños.Rows.Item(e.RowIndex).ErrorText = ""
        End If
    End Sub

    Private Sub dgDiseños_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDiseños.CellContentClick

    End Sub

    Private Sub dgDiseños_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgDiseños.DataError
        ' Cancelling hides the grid's default error dialog, for example when a stored printer name
        ' is not among the combo's installed printers.
        e.Cancel = True
    End Sub
End Class
