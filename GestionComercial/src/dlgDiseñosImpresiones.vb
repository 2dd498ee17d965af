''' <summary>
''' Lets the user maintain print designs: a reference, a description, an English flag, and a grid
''' with one row per document type, each row holding a report file's bytes in the document cell's
''' Tag. Picking a design in the list builds a clsDiseñosImpresion from its code, and
''' ActualizarDatosControles copies it into the controls. Nuevo and Modificar switch on editing
''' through Habilitar. Guardar copies the controls back with ActualizarDatosClase, saves, and
''' rebuilds the list. The shared field diseño and the grid Tags are the state every handler reads
''' and replaces. Report bytes come from a chosen file, from a compiled report class exported to a
''' temp file, or from the report designer dialog through temp files.
''' </summary>
Public Class dlgDiseñosImpresiones

    ''' <summary>
    ''' Set to False on load and not changed anywhere in this form.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Current design. Selecting, Nuevo, Cancelar and Eliminar each replace it with a new instance,
    ''' so the controls only match it after ActualizarDatosControles runs.
    ''' </summary>
    Public diseño As New clsDiseñosImpresion

    Private Sub dlgDiseñosImpresiones_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Si se ha pulsado el shift, no hacemos nada. Es el caso de escribir una p o una m.
        If e.Shift Then Exit Sub

        'Miramos en primer lugar los controles propios de este formulario
        Select Case e.KeyCode
            ' Function keys map onto the toolbar buttons, and PerformClick only raises Click on an
            ' enabled button, so each shortcut follows the enabled state that Habilitar sets.
            Case Keys.F2
                btnNuevo.PerformClick()
            Case Keys.F3
                btnModificar.PerformClick()
            Case Keys.Escape
                ' btnCancelar is enabled only while editing, so Escape abandons an edit in
                ' progress and otherwise closes the form.
                If btnCancelar.Enabled Then btnCancelar.PerformClick() Else btnCerrar.PerformClick()
            Case Keys.F4
                btnGuardar.PerformClick()
            Case Keys.F5
                btnEliminar.PerformClick()
            Case Keys.F6
                btnBuscar.PerformClick()
            Case Keys.Enter
                'Si el foco está en la caja de observaciones, el enter vale para el salto de línea, con lo que
                'si reacciona en ese caso, sale del formulario.
                If Me.ActiveControl.Name = "txtObservaciones" Then Exit Sub
                ' On any other control, Enter is handed to ModuloComun.SendEnter together with the
                ' form.
                ModuloComun.SendEnter(Me)
        End Select
    End Sub

    ''' <summary>
    ''' Fills the grid in two passes: first the documents saved for the design, then an empty row
    ''' for every type in TiposImpresiones not yet present. For example, saved types 1 and 3 against
    ''' table types 1, 2 and 3 give rows 1 and 3, then row 2 appended.
    ''' </summary>
    Private Sub ActualizarDatosControles()
        Dim WDiseño As DataSet

        txtCodigo.Text = diseño.NDiseño
        txtReferencia.Text = diseño.Referencia
        txtDescripcion.Text = diseño.Nombre
        ckIngles.Checked = diseño.Ingles

        ' Cleared first so rows left over from the previous design cannot survive into this one.
        dgDiseños.Rows.Clear()
        For Each row As DataRow In diseño.TablaDocumentos.Rows
            dgDiseños.Rows.Add()
            dgDiseños.Rows(dgDiseños.Rows.Count - 1).Cells(cNTipo.Name).Value = ModuloComun.ExtraeCampo(row("NTipo"))
            dgDiseños.Rows(dgDiseños.Rows.Count - 1).Cells(cTipo.Name).Value = ModuloComun.ExtraeCampo(row("Descripcion"))
            dgDiseños.Rows(dgDiseños.Rows.Count - 1).Cells(cDocumento.Name).Value = ModuloComun.ExtraeCampo(row("Nombre"))
            dgDiseños.Rows(dgDiseños.Rows.Count - 1).Cells(cImpresionExterna.Name).Value = CBool(ModuloComun.ExtraeCampo(row("ImpresionExterna"), False))
            ' Only rows with a file name carry report bytes. The byte array sits in the cell Tag,
            ' where the edit columns and ActualizarDatosClase expect it.
            If ModuloComun.ExtraeCampo(row("Nombre")) <> "" Then
                'Obtenemos el documento en byte
                Dim binario() As Byte
                Dim longitud As Integer
                binario = ModuloComun.ExtraeCampo(row("Informe"))
                longitud = binario.Length
                dgDiseños.Rows(dgDiseños.Rows.Count - 1).Cells(cDocumento.Name).Tag = binario
            End If
        Next
        ' Rellenamos los que falten de los que no se han cargado
        ConsultaSQL("Select * from TiposImpresiones order By NTipoDocumento", WDiseño)

        Dim encontrado As Boolean = False
        For Each rowT As DataRow In WDiseño.Tables(0).Rows
            encontrado = False
            For Each rowD As DataGridViewRow In dgDiseños.Rows

                ' The match compares text, so a type counts as present only when the cell value
                ' and NTipoDocumento convert to the same string.
                If CStr(rowD.Cells(cNTipo.Name).Value) = ModuloComun.ExtraeCampo(rowT("NTipoDocumento")) Then
                    encontrado = True
                    Exit For
                End If
            Next
            ' A missing type gets an empty name and a Tag of Nothing, and the modify column
            ' refuses rows in that state.
            If Not encontrado Then
                dgDiseños.Rows.Add()
                dgDiseños.Rows(dgDiseños.Rows.Count - 1).Cells(cNTipo.Name).Value = ModuloComun.ExtraeCampo(rowT("NTipoDocumento"))
                dgDiseños.Rows(dgDiseños.Rows.Count - 1).Cells(cTipo.Name).Value = ModuloComun.ExtraeCampo(rowT("Descripcion"))
                dgDiseños.Rows(dgDiseños.Rows.Count - 1).Cells(cDocumento.Name).Value = ""
                dgDiseños.Rows(dgDiseños.Rows.Count - 1).Cells(cDocumento.Name).Tag = Nothing
                dgDiseños.Rows(dgDiseños.Rows.Count - 1).Cells(cImpresionExterna.Name).Value = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' EndEdit commits the cell being edited, so a value typed or toggled but not yet left still
    ''' reaches the class. ValidateChildren then runs the controls' validation before the values are
    ''' read.
    ''' </summary>
    Private Sub ActualizarDatosClase()
        dgDiseños.EndEdit()
        Me.ValidateChildren()

        diseño.NDiseño = TextoNumerico(txtCodigo.Text)
        diseño.Referencia = txtReferencia.Text
        diseño.Nombre = txtDescripcion.Text
        diseño.Ingles = ckIngles.Checked
        ' The whole grid is handed over, so the class reads names, flags and the byte arrays in
        ' the Tags straight from the rows.
        diseño.TablaDocumentos2 = dgDiseños
    End Sub

    Private Sub dlgDiseñosImpresiones_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The external print column is shown only when that executable exists beside the
        ' application; otherwise it stays as the designer left it.
        If System.IO.File.Exists(Application.StartupPath & "\AplicacionesExternas\ImpresionExterna.exe") Then
            cImpresionExterna.Visible = True
        End If
        ' The form opens in browse mode before the list is loaded.
        Habilitar(False)
        Ok = False
        GeneraTabla()
    End Sub

    ''' <summary>
    ''' True means editing: the list, Nuevo and Buscar are disabled, while Guardar, Cancelar and the
    ''' data group are enabled.
    ''' </summary>
    Private Sub Habilitar(ByVal Habilit As Boolean)

        Tabla1.Enabled = Not Habilit

        btnNuevo.Enabled = Not Habilit

        btnGuardar.Enabled = Habilit
        btnCancelar.Enabled = Habilit

        btnBuscar.Enabled = Not Habilit
        ModuloComun.HabilitarControlesForm(gbDatos, Habilit)

        ' The code is never typed by the user, in either mode.
        txtCodigo.ReadOnly = True
        ' Modify and delete apply only to a design loaded by code; a new design has
        ' NDiseñoModificando of 0, so both stay disabled.
        If diseño.NDiseñoModificando > 0 Then
            btnModificar.Enabled = Not Habilit
            btnEliminar.Enabled = Not Habilit
        Else
            btnModificar.Enabled = False
            btnEliminar.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reloads the list and reselects the current design by its code. Selecting an item raises
    ''' SelectedIndexChanged, which reloads the design and refreshes the controls.
    ''' </summary>
    Private Sub GeneraTabla()
        Dim NFamililaT As Integer = 0
        Dim elementos As ListViewItem
        If diseño.NDiseñoModificando > 0 Then NFamililaT = diseño.NDiseñoModificando

        ModuloComun.ListaData(clsDiseñosImpresion.CargarTablaDiseños, Tabla, False)
        cDocumento.Width = 230
        If NFamililaT > 0 Then
            For Each elementos In Tabla.Items
                ' The item text holds the design code, so it is compared as a string.
                If elementos.Text = CStr(NFamililaT) Then
                    elementos.Selected = True
                    Exit For
                End If
            Next
        End If
    End Sub

    Private Sub txtCodigo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        ModuloComun.FormatoTextBox(sender, 1)
    End Sub

    Private Sub Tabla_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tabla.SelectedIndexChanged
        If Tabla.SelectedItems.Count > 0 Then
            ' The selected item's text is the design code. With nothing selected, an empty design
            ' is used instead.
            diseño = New clsDiseñosImpresion(Tabla.SelectedItems(0).Text)
        Else
            diseño = New clsDiseñosImpresion
        End If
        Habilitar(False)
        ActualizarDatosControles()
    End Sub

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub

    Private Sub btnNuevo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevo.Click
        ' With an empty design, ActualizarDatosControles leaves only the second pass, giving one
        ' empty row for every print type.
        diseño = New clsDiseñosImpresion
        ActualizarDatosControles()
        Habilitar(True)
        txtReferencia.Focus()
    End Sub

    Private Sub btnModificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificar.Click
        ' The data is already on screen, so modifying only unlocks the controls.
        If diseño.NDiseñoModificando > 0 Then
            Habilitar(True)
            txtReferencia.Focus()

        End If
    End Sub

    Private Sub btnGuardar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGuardar.Click
        Dim ErrorG As String = ""
        ActualizarDatosClase()
        ' On failure ErrorG carries the message and the form stays in edit mode. On success the
        ' list is rebuilt, which reselects the design when NDiseñoModificando holds its code.
        If diseño.Guardar(ErrorG) Then
            Habilitar(False)
            GeneraTabla()
        Else
            MsgBox(ErrorG, MsgBoxStyle.Information)
        End If
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Habilitar(False)

        ' Reloading by code throws away the unsaved edits; a design never saved falls back to an
        ' empty one.
        If diseño.NDiseñoModificando > 0 Then
            diseño = New clsDiseñosImpresion(diseño.NDiseñoModificando)
        Else
            diseño = New clsDiseñosImpresion
        End If

        ActualizarDatosControles()
    End Sub

    Private Sub btnEliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminar.Click
        If MsgBox("¿Está seguro de eliminar el diseño '" & diseño.Referencia & "'?", _
        MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            ' Deletes by the stored code, then resets to an empty design and refreshes both the
            ' grid and the list.
            clsDiseñosImpresion.Eliminar(diseño.NDiseñoModificando)
            diseño = New clsDiseñosImpresion
            Habilitar(False)
            ActualizarDatosControles()
            GeneraTabla()

        End If
    End Sub

    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim dlg As New dlgBuscador
        dlg.Owner = Me
        dlg.TipoBuscador = dlgBuscador.Buscadores.DiseñosImpresiones

        dlg.ShowDialog()

        ' A numeric code is matched against the list text, and selecting it loads the design
        ' through SelectedIndexChanged. The loop keeps going after a match.
        If IsNumeric(dlg.Codigo) Then
            For i As Integer = 0 To Tabla.Items.Count - 1
                If Tabla.Items.Item(i).Text = dlg.Codigo Then
                    Tabla.Items.Item(i).Selected = True
                    Tabla.EnsureVisible(i)
                End If
            Next
        End If
    End Sub

    Private Sub dgDiseños_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDiseños.CellClick
        Dim col As Integer = e.ColumnIndex
        ' A RowIndex of -1 is the header row, so header clicks are ignored.
        If e.RowIndex < 0 Then Exit Sub

        If col = cBuscar.Index Then
            ' Search column: loads a report file from disk into the row.
            If Abrir.ShowDialog = Windows.Forms.DialogResult.OK Then
                If Abrir.FileName <> "" Then
                    ' Visualizamos el fichero para ver si es el adecuado
                    Dim fichero As System.IO.FileStream
                    Dim Documento As String
                    Dim binario() As Byte
                    Try
                        fichero = System.IO.File.Open(Abrir.FileName, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                        ' Keeps only the text after the last backslash. For "C:\Inf\f.rpt",
                        ' LastIndexOf gives 6, so Mid starts at 8 and returns "f.rpt".
                        Documento = Mid(Abrir.FileName, Abrir.FileName.LastIndexOf("\") + 2, Abrir.FileName.Length - Abrir.FileName.LastIndexOf("\"))
                        dgDiseños(cDocumento.Name, e.RowIndex).Value = Documento
                        'Cargamos en memoria el binario
                        ReDim binario(fichero.Length - 1)
                        ' The array is stored in the Tag before it is filled; it is the same
                        ' reference, so Read fills the stored copy too.
                        dgDiseños(cDocumento.Name, e.RowIndex).Tag = binario
                        fichero.Position = 0
                        fichero.Read(binario, 0, fichero.Length)
                        fichero.Close()
                    Catch ex As Exception
                        MsgBox("Error al cargar el informe." & ex.Message, MsgBoxStyle.Information)
                    End Try
                End If
            End If
        ElseIf col = cNuevo.Index Then
            ' New column: builds a report from the compiled report class named for this row's
            ' type, exports it to the temp folder as a .rpt file, and loads its bytes.
            Dim rpt As New CrystalDecisions.CrystalReports.Engine.ReportClass
            Dim fila As Integer = e.RowIndex

            Dim WTipoInforme As New DataTable
            Dim NomInf As String
            ' Single quotes in the description are doubled so the text stays inside the SQL
            ' literal.
            ConsultaSQL("Select NomImpresion,NomImpresionSinTC from TiposImpresiones where Descripcion='" & Replace(CStr(dgDiseños.Rows(e.RowIndex).Cells(cTipo.Name).Value), "'", "''") & "'", WTipoInforme, -1)

            If WTipoInforme.Rows.Count > 0 Then
                ' When moduloSinTallaColor is True, the class name comes from NomImpresionSinTC
                ' instead of NomImpresion.
                If moduloSinTallaColor Then
                    NomInf = ExtraeCampo(WTipoInforme.Rows(0).Item("NomImpresionSinTC"))
                Else 'no tenemos modulo de tallas y colores
                    NomInf = ExtraeCampo(WTipoInforme.Rows(0).Item("NomImpresion"))
                End If
            Else
                MsgBox("No se ha encontrado la descripcion del informe.", MsgBoxStyle.Information)
                Exit Sub
            End If

            If NomInf = "" Then
                MsgBox("Error al cargar el informe", MsgBoxStyle.Information)
                Exit Sub
            End If


            Dim t As Type
            Dim ass As System.Reflection.Assembly
            Try
                ass = System.Reflection.Assembly.GetExecutingAssembly
                ' The type name is the assembly name plus NomInf, for example "App" and "rptX"
                ' give "App.rptX".
                t = Type.GetType(ass.GetName.Name & "." & NomInf)
                rpt = CType(Activator.CreateInstance(t), CrystalDecisions.CrystalReports.Engine.ReportClass)
            Catch ex As Exception
                ' If creation fails, rpt still holds the empty ReportClass made above, and the
                ' flow continues to the name prompt.
                MsgBox("No se ha abrir el informe solicitado" & Chr(13) & Chr(10) & "Detalles: no se encuentra el informe '" & NomInf & " " & ex.Message & "'", MsgBoxStyle.Exclamation)
            End Try

            Dim NombreInforme As String
            NombreInforme = InputBox("NOMBRE DEL NUEVO INFORE", "NUEVO INFORME", "NuevoInforme")

            ' An empty name, which InputBox also returns on Cancel, skips the export.
            If NombreInforme <> "" Then
                Try
                    ' The report is written to the temp folder and then reopened to read back its
                    ' bytes.
                    rpt.ExportToDisk(CrystalDecisions.Shared.ExportFormatType.CrystalReport, System.IO.Path.GetTempPath & NombreInforme & ".rpt")
                    Dim fichero As System.IO.FileStream
                    fichero = System.IO.File.Open(System.IO.Path.GetTempPath & NombreInforme & ".rpt", System.IO.FileMode.Open)

                    dgDiseños(cDocumento.Name, fila).Value = NombreInforme & ".rpt"
                    Dim binario() As Byte
                    'Cargamos en memoria el binario

                    ReDim binario(fichero.Length - 1)
                    dgDiseños(cDocumento.Name, fila).Tag = binario
                    fichero.Position = 0
                    fichero.Read(binario, 0, fichero.Length)
                    fichero.Close()
                Catch ex As Exception
                    MsgBox("Error al crear el informe." & ex.Message)
                End Try
            End If
        ElseIf col = cModificar.Index Then

            ' The placeholder new row holds no document, so it is skipped.
            If Not dgDiseños.Rows(e.RowIndex).IsNewRow Then
                Dim fila As Integer = e.RowIndex

                If IsNothing(dgDiseños(cDocumento.Name, fila).Tag) Then
                    MsgBox("Debe seleccionar una linea con un informe cargado", MsgBoxStyle.Information)
                    Exit Sub
                End If
                Dim binario() As Byte
                'Cargamos en memoria el binario


                binario = dgDiseños(cDocumento.Name, fila).Tag
                Dim longitud As Integer
                longitud = binario.Length
                ' The stored bytes are written to tempImp.rpt, overwriting any earlier copy, so
                ' the designer can open them from a file.
                Dim fichero2 As New System.IO.FileStream(System.IO.Path.GetTempPath & "tempImp.rpt", IO.FileMode.Create)
                fichero2.Write(binario, 0, Convert.ToInt32(binario.Length))
                fichero2.Close()

                Dim Aplication As CRAXDDRT.Application
                Dim Report As CRAXDDRT.Report
                Dim ElGUID As Guid
                Dim Res As DialogResult
                Dim dlg As frmDiseñadorInfomes

                ElGUID = New Guid("6BFF10C6-C3F9-4EF9-A316-F37C85D5117B")
                Aplication = New CRAXDDRT.Application
                dlg = New frmDiseñadorInfomes

                'asignamos el report cargado al dialgo usado para modificarlo
                Report = Aplication.OpenReport(System.IO.Path.GetTempPath & "tempImp.rpt", CrystalDecisions.Shared.OpenReportMethod.OpenReportByTempCopy)
                dlg.Report = Report

                ' Report is handed to frmDiseñadorInfomes, which is shown modally.
                Res = dlg.ShowDialog()

                If Res = Windows.Forms.DialogResult.OK Then


                    'Cargamos en memoria el binario
                    Dim fichero As System.IO.FileStream
                    ' On OK the Tag is replaced with the bytes of tempImp2.rpt, not tempImp.rpt.
                    ' On any other result the row keeps its previous bytes.
                    fichero = System.IO.File.Open(System.IO.Path.GetTempPath & "tempImp2.rpt", System.IO.FileMode.Open)

                    ReDim binario(fichero.Length - 1)
                    dgDiseños(cDocumento.Name, fila).Tag = binario
                    fichero.Position = 0
                    fichero.Read(binario, 0, fichero.Length)
                    fichero.Close()

                End If


            End If

        End If

    End Sub

    Private Sub dgDiseños_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgDiseños.CellContentClick

    End Sub

End Class
