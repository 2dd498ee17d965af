' A configurable listing screen. On load it fetches a designed listing by number and builds one
' panel of filter inputs for each filter row. It later reads those inputs back into a table of
' filter values, which drives both the SQL for the grid and the printed summary of conditions.
' Each panel's Tag holds its filter number, and each child control's name is a prefix plus that
' number, so every handler finds controls with Controls.Find on those names. NListadoCargar must
' be set before the form loads, and printing reuses the table filled by the last generation.
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Public Class frmListadoPersonalizado
    ''' <summary>
    ''' Result of the last generated query. It starts with no columns, which btnImprimir_Click uses
    ''' to tell that nothing has been generated yet, and it is replaced by a new table on each
    ''' generation.
    ''' </summary>
    Private dtDatos As New DataTable
    ''' <summary>
    ''' Listing definition loaded in the Load handler; filter rows, the SQL text and the report
    ''' document all come from it, so it must exist before any other handler runs.
    ''' </summary>
    Private Listado As clsListadoDiseñado
    ''' <summary>
    ''' Number of the listing to show. The caller sets it before the form loads, and it is passed as
    ''' a string to the clsListadoDiseñado constructor.
    ''' </summary>
    Public NListadoCargar As Integer

    Private Sub btnCerrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrar.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Clears ControlBox on every resize, so the title-bar buttons stay hidden whatever size the
    ''' form takes and closing goes through btnCerrar.
    ''' </summary>
    Private Sub frmListadoPersonalizado_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Me.ControlBox = False
    End Sub

    Private Sub frmListadoPersonalizado_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Listado = New clsListadoDiseñado(CStr(NListadoCargar))

        ' With no report design there is nothing to print, so the print button is hidden up front.
        If Listado.Informe Is Nothing Then btnImprimir.Visible = False
        GenerarControlesFiltros()
    End Sub

    ''' <summary>
    ''' Each control copies size, anchor and margin from a hidden sample control placed on the form
    ''' at design time, so layout changes made to the samples carry over to every generated filter.
    ''' Every panel gets a checkbox; the other controls start hidden and appear only when that
    ''' checkbox is ticked.
    ''' </summary>
    Private Sub GenerarControlesFiltros()
        For Each drFiltro In Listado.dtFiltros
            'Crear los controles
            Dim pnPanel As New FlowLayoutPanel
            Dim txtTexto As New TextBox
            Dim chCheck As New CheckBox
            Dim dpPicker As New DateTimePicker
            Dim dpPickerInicio As New DateTimePicker
            Dim dpPickerFin As New DateTimePicker
            Dim lbLabel As New Label
            Dim lbLabelInicio As New Label
            Dim lbLabelFin As New Label
            Dim btnBoton As New Button

            'Declarar los componentes
            pnPanel.Tag = drFiltro.NFiltro
            ' The Tag set just above and these names are the keys every later handler uses: filter
            ' 7 gives panel7 holding ch7 and, depending on its type, txt7, btn7, lb7, dp7 or
            ' dpInicio7 and dpFin7.
            pnPanel.Name = "panel" & drFiltro.NFiltro
            pnPanel.Height = PanelMuestra.Height
            pnPanel.Width = PanelMuestra.Width
            pnPanel.Margin = PanelMuestra.Margin
            pnPanel.Anchor = PanelMuestra.Anchor

            chCheck.Name = "ch" & drFiltro.NFiltro
            chCheck.AutoSize = chMuestra.AutoSize
            chCheck.Height = chMuestra.Height
            chCheck.Width = chMuestra.Width
            chCheck.Anchor = chMuestra.Anchor
            chCheck.Margin = chMuestra.Margin
            chCheck.Text = drFiltro.Nombre
            ' Shares the sample checkbox's handler, which shows or hides the checkbox's siblings
            ' in the same panel.
            AddHandler chCheck.CheckedChanged, AddressOf chMuestra_CheckedChanged

            'Añadir Objetos al panel
            pnPanel.Controls.Add(chCheck)

            ' Type 1 is plain text, types 2 and 4 are a code with a search button and a name
            ' label, 3 is text with a search button, 5 is one date and 6 a date range. Any other
            ' type leaves the panel with only its checkbox.
            Select Case drFiltro.TipoFiltro
                Case 1
                    txtTexto.Name = "txt" & drFiltro.NFiltro
                    txtTexto.AutoSize = txtSimpleMuestra.AutoSize
                    txtTexto.Height = txtSimpleMuestra.Height
                    txtTexto.Width = txtSimpleMuestra.Width
                    txtTexto.Anchor = txtSimpleMuestra.Anchor
                    txtTexto.Margin = txtSimpleMuestra.Margin
                    txtTexto.Visible = False
                    AddHandler txtTexto.TextChanged, AddressOf txtSimpleMuestra_TextChanged

                    'Añadir Objetos al panel
                    pnPanel.Controls.Add(txtTexto)

                ' The label shows the name returned by the search dialog; LeerDatosFiltros reads
                ' its text back as the filter's name alongside the code in the text box.
                Case 2, 4
                    txtTexto.Name = "txt" & drFiltro.NFiltro
                    txtTexto.AutoSize = txtCodigoMuestra.AutoSize
                    txtTexto.Height = txtCodigoMuestra.Height
                    txtTexto.Width = txtCodigoMuestra.Width
                    txtTexto.Anchor = txtCodigoMuestra.Anchor
                    txtTexto.Margin = txtCodigoMuestra.Margin
                    txtTexto.Visible = False
                    AddHandler txtTexto.TextChanged, AddressOf txtCodigoMuestra_TextChanged

                    btnBoton.Name = "btn" & drFiltro.NFiltro
                    btnBoton.AutoSize = btnMuestra.AutoSize
                    btnBoton.Height = btnMuestra.Height
                    btnBoton.Width = btnMuestra.Width
                    btnBoton.Anchor = btnMuestra.Anchor
                    btnBoton.Margin = btnMuestra.Margin
                    btnBoton.Image = btnMuestra.Image
                    btnBoton.Visible = False
                    btnBoton.Text = btnMuestra.Text
                    AddHandler btnBoton.Click, AddressOf btnMuestra_Click

                    lbLabel.Name = "lb" & drFiltro.NFiltro
                    lbLabel.AutoSize = lbNombreMuestra.AutoSize
                    lbLabel.Height = lbNombreMuestra.Height
                    lbLabel.Width = lbNombreMuestra.Width
                    lbLabel.Anchor = lbNombreMuestra.Anchor
                    lbLabel.Margin = lbNombreMuestra.Margin
                    lbLabel.BackColor = lbNombreMuestra.BackColor
                    lbLabel.BorderStyle = lbNombreMuestra.BorderStyle
                    lbLabel.TextAlign = lbNombreMuestra.TextAlign
                    lbLabel.Visible = False

                    'Añadir Objetos al panel
                    pnPanel.Controls.Add(txtTexto)
                    pnPanel.Controls.Add(btnBoton)
                    pnPanel.Controls.Add(lbLabel)

                ' No label here, because btnMuestra_Click writes the chosen name straight into the
                ' text box for this type.
                Case 3
                    txtTexto.Name = "txt" & drFiltro.NFiltro
                    txtTexto.AutoSize = txtSimpleMuestra.AutoSize
                    txtTexto.Height = txtSimpleMuestra.Height
                    txtTexto.Width = txtSimpleMuestra.Width
                    txtTexto.Anchor = txtSimpleMuestra.Anchor
                    txtTexto.Margin = txtSimpleMuestra.Margin
                    txtTexto.Visible = False
                    AddHandler txtTexto.TextChanged, AddressOf txtSimpleMuestra_TextChanged

                    btnBoton.Name = "btn" & drFiltro.NFiltro
                    btnBoton.AutoSize = btnMuestra.AutoSize
                    btnBoton.Height = btnMuestra.Height
                    btnBoton.Width = btnMuestra.Width
                    btnBoton.Anchor = btnMuestra.Anchor
                    btnBoton.Margin = btnMuestra.Margin
                    btnBoton.Image = btnMuestra.Image
                    btnBoton.Visible = False
                    btnBoton.Text = btnMuestra.Text
                    AddHandler btnBoton.Click, AddressOf btnMuestra_Click

                    'Añadir Objetos al panel
                    pnPanel.Controls.Add(txtTexto)
                    pnPanel.Controls.Add(btnBoton)

                Case 5
                    dpPicker.Name = "dp" & drFiltro.NFiltro
                    dpPicker.AutoSize = dpMuestra.AutoSize
                    dpPicker.Height = dpMuestra.Height
                    dpPicker.Width = dpMuestra.Width
                    dpPicker.Anchor = dpMuestra.Anchor
                    dpPicker.Margin = dpMuestra.Margin
                    dpPicker.Format = dpMuestra.Format
                    dpPicker.Visible = False

                    'Añadir Objetos al panel
                    pnPanel.Controls.Add(dpPicker)

                ' The two pickers must keep the dpInicio and dpFin prefixes, since
                ' LeerDatosFiltros finds them by those names.
                Case 6
                    lbLabelInicio.Name = "lbInicio" & drFiltro.NFiltro
                    lbLabelInicio.AutoSize = lbLabelMuestra.AutoSize
                    lbLabelInicio.Height = lbLabelMuestra.Height
                    lbLabelInicio.Width = lbLabelMuestra.Width
                    lbLabelInicio.Anchor = lbLabelMuestra.Anchor
                    lbLabelInicio.Margin = lbLabelMuestra.Margin
                    lbLabelInicio.BackColor = lbLabelMuestra.BackColor
                    lbLabelInicio.BorderStyle = lbLabelMuestra.BorderStyle
                    lbLabelInicio.TextAlign = lbLabelMuestra.TextAlign
                    lbLabelInicio.Text = "Desde:"
                    lbLabelInicio.Visible = False

                    dpPickerInicio.Name = "dpInicio" & drFiltro.NFiltro
                    dpPickerInicio.AutoSize = dpMuestra.AutoSize
                    dpPickerInicio.Height = dpMuestra.Height
                    dpPickerInicio.Width = dpMuestra.Width
                    dpPickerInicio.Anchor = dpMuestra.Anchor
                    dpPickerInicio.Margin = dpMuestra.Margin
                    dpPickerInicio.Format = dpMuestra.Format
                    dpPickerInicio.Visible = False

                    lbLabelFin.Name = "lbInicio" & drFiltro.NFiltro
                    lbLabelFin.AutoSize = lbLabelMuestra.AutoSize
                    lbLabelFin.Height = lbLabelMuestra.Height
                    lbLabelFin.Width = lbLabelMuestra.Width
                    lbLabelFin.Anchor = lbLabelMuestra.Anchor
                    lbLabelFin.Margin = lbLabelMuestra.Margin
                    lbLabelFin.BackColor = lbLabelMuestra.BackColor
                    lbLabelFin.BorderStyle = lbLabelMuestra.BorderStyle
                    lbLabelFin.TextAlign = lbLabelMuestra.TextAlign
                    lbLabelFin.Text = "Hasta:"
                    lbLabelFin.Visible = False

                    dpPickerFin.Name = "dpFin" & drFiltro.NFiltro
                    dpPickerFin.AutoSize = dpMuestra.AutoSize
                    dpPickerFin.Height = dpMuestra.Height
                    dpPickerFin.Width = dpMuestra.Width
                    dpPickerFin.Anchor = dpMuestra.Anchor
                    dpPickerFin.Margin = dpMuestra.Margin
                    dpPickerFin.Format = dpMuestra.Format
                    dpPickerFin.Visible = False

                    'Añadir Objetos al panel
                    pnPanel.Controls.Add(lbLabelInicio)
                    pnPanel.Controls.Add(dpPickerInicio)
                    pnPanel.Controls.Add(lbLabelFin)
                    pnPanel.Controls.Add(dpPickerFin)

            End Select

            'añadir panel al flp general
            flpFiltros.Controls.Add(pnPanel)
        Next
    End Sub

    ''' <summary>
    ''' Builds a DataSet with three tables renamed Condiciones, DatosEmpresa and DatosListado, saves
    ''' it as XML with its schema beside the executable, binds it to the listing's report and shows
    ''' the print dialog.
    ''' </summary>
    Private Sub btnImprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimir.Click
        'mirar si la tabla está generada, si no avisar
        If dtDatos.Columns.Count <= 0 Then
            MsgBox("La lista no ha sido generada. Genera la lista para poder imprimir", MsgBoxStyle.Information)
            Exit Sub
        End If

        'Copiar datos
        Dim ds As New DataSet
        Dim dtCabecera As New DataSetImp.CabeceraDataTable
        Dim strCondiciones As String = ""

        'Generar condiciones
        Dim dtValoresFiltrosListado As dsAplicacion.ValoresFiltrosListadoDiseñadoDataTable = LeerDatosFiltros()

        For Each drValoresFiltros In dtValoresFiltrosListado
            ' Unticked filters are skipped, so only active ones appear in the conditions text.
            ' Find searches recursively from flpFiltros for the checkbox.
            If Not CType(flpFiltros.Controls.Find("ch" & drValoresFiltros.NFiltro, True)(0), CheckBox).Checked Then Continue For
            Dim drFiltro As dsAplicacion.FiltrosListadoDiseñadoRow = Listado.CargarDatosFiltro(drValoresFiltros.NFiltro)

            Select Case drFiltro.TipoFiltro
                Case 1, 3
                    ' For a filter named Cliente of type 1 with value ABC this appends the line
                    ' Cliente: 'ABC' followed by a new line.
                    strCondiciones = strCondiciones & drFiltro.Nombre & ": '" & drValoresFiltros.Valor & "'" & vbNewLine
                Case 2, 4
                    ' Code and name are joined with a dash, so code 43 with name Norte gives
                    ' Cliente: '43 - Norte'.
                    strCondiciones = strCondiciones & drFiltro.Nombre & ": '" & drValoresFiltros.Valor & " - " & drValoresFiltros.Nombre & "'" & vbNewLine
                Case 5
                    strCondiciones = strCondiciones & drFiltro.Nombre & ": '" & drValoresFiltros.Valor & "'" & vbNewLine
                Case 6
                    ' A range reads as the filter name followed by desde, the start date, hasta
                    ' and the end date, each date in quotes, as dd/MM/yyyy text from
                    ' LeerDatosFiltros.
                    strCondiciones = strCondiciones & drFiltro.Nombre & ": desde '" & drValoresFiltros.Inicio & "' hasta '" & drValoresFiltros.Fin & "'" & vbNewLine
            End Select
        Next

        'Cargar datosEmpresa
        Dim DsExtra As New DataSetImp
        ' The whole conditions text goes into the first column of a single row; the other columns
        ' are left empty.
        DsExtra.Condiciones2.AddCondiciones2Row(strCondiciones, "", "", "", "", "", "")

        Dim dtCondiciones As DataTable
        ' A DataTable can belong to only one DataSet, so the table is copied out of DsExtra before
        ' being renamed and added to ds.
        dtCondiciones = DsExtra.Condiciones2.Copy()
        dtCondiciones.TableName = "Condiciones"

        ds.Tables.Add(dtCondiciones)

        ' CargarDatosEmpresa fills the Cabecera table of DsExtra, which is then copied and renamed
        ' in the same way as the conditions.
        CargarDatosEmpresa(DsExtra, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)
        Dim dtDatosEmpresa As DataTable = DsExtra.Cabecera.Copy()

        dtDatosEmpresa.TableName = "DatosEmpresa"

        ds.Tables.Add(dtDatosEmpresa)

        'Asignar datos 
        Dim dtDatosGuardar As DataTable = dtDatos.DefaultView.ToTable

        ' DefaultView.ToTable keeps the view's current sort and filter, so when the grid is sorted
        ' by a column header the printout follows the order the user sees.
        dtDatosGuardar.TableName = "DatosListado"
        ds.Tables.Add(dtDatosGuardar)
        Dim rp As ReportDocument = Listado.CargarDocumentoInforme()
        ' The same file is overwritten on each print.
        ds.WriteXml(Application.StartupPath & "\DatosListado.xml", XmlWriteMode.WriteSchema)

        ' Only when the report's first connection has more than three attributes is the first
        ' value of its fourth attribute replaced with the XML path; otherwise the connection stays
        ' as designed and SetDataSource alone supplies the data.
        If rp.DataSourceConnections.Item(0).Attributes.Collection.Count > 3 Then
            rp.DataSourceConnections.Item(0).Attributes.Collection.Item(3).Value.Collection.Item(0).Value = Application.StartupPath & "\DatosListado.xml"
        End If

        rp.SetDataSource(ds)

        ' The dialog is modal, so the report is closed and disposed only after the user leaves the
        ' preview.
        Dim dlg As New dlgImprimir()
        dlg.Owner = Me
        dlg.Impresora.ReportSource = rp
        dlg.Impresora.Refresh()
        dlg.ShowDialog()
        dlg.Dispose()
        rp.Close()
        rp.Dispose()
    End Sub

    ''' <summary>
    ''' DoEvents lets the wait label paint before the query blocks the UI thread.
    ''' </summary>
    Private Sub btnGenerarLista_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGenerarLista.Click
        lbEspera.Visible = True
        Application.DoEvents()

        ' The grid is unbound before dtDatos is replaced, so it never shows the old table while
        ' the new one is being filled.
        dg.DataSource = Nothing
        dtDatos = New DataTable
        Dim StrConsulta As String = GenerarConsultaSQL()

        ConsultaSQL(StrConsulta, dtDatos, -1)

        dg.DataSource = dtDatos

        ' Numeric columns are right-aligned by comparing type names; types not listed, such as
        ' unsigned integers, keep the default alignment.
        For Each dgColumn As DataGridViewColumn In dg.Columns
            Dim strTipoDato As String = dtDatos.Columns.Item(dgColumn.DataPropertyName).DataType.ToString
            Select Case strTipoDato
                Case GetType(Byte).ToString, GetType(Short).ToString, GetType(Integer).ToString, GetType(Long).ToString, GetType(Single).ToString, GetType(Decimal).ToString, GetType(Double).ToString
                    dgColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            End Select
        Next
        lbEspera.Visible = False
    End Sub

    ''' <summary>
    ''' Reads the filter inputs at the moment of the call, so the query always reflects what is on
    ''' screen.
    ''' </summary>
    Private Function GenerarConsultaSQL() As String
        GenerarConsultaSQL = Listado.GenerarConsultaSQL(LeerDatosFiltros)
    End Function

    ''' <summary>
    ''' Adds one row per panel in flpFiltros order. A ticked filter carries its values and True; an
    ''' unticked one carries empty fields and False. Dates are written as dd/MM/yyyy text: type 5 in
    ''' the second field, type 6 in the third and fourth. Types 2 and 4 put the label text in the
    ''' fifth. A ticked filter whose type is outside 1 to 6 adds no row at all.
    ''' </summary>
    Private Function LeerDatosFiltros() As dsAplicacion.ValoresFiltrosListadoDiseñadoDataTable
        LeerDatosFiltros = New dsAplicacion.ValoresFiltrosListadoDiseñadoDataTable

        For Each ctlPanel As Control In flpFiltros.Controls
            Dim drFiltro As dsAplicacion.FiltrosListadoDiseñadoRow = Listado.CargarDatosFiltro(ctlPanel.Tag)

            ' The search is not recursive and takes the first match, relying on the unique
            ' per-panel names set in GenerarControlesFiltros.
            Dim chCheck As CheckBox = CType(ctlPanel.Controls.Find("ch" & ctlPanel.Tag, False)(0), CheckBox)

            If chCheck.Checked = True Then
                Select Case drFiltro.TipoFiltro
                    Case 5
                        Dim dpPicker As DateTimePicker = CType(ctlPanel.Controls.Find("dp" & ctlPanel.Tag, False)(0), DateTimePicker)

                        LeerDatosFiltros.AddValoresFiltrosListadoDiseñadoRow(drFiltro.NFiltro, dpPicker.Value.ToString("dd/MM/yyyy"), "", "", "", True)
                    Case 6
                        Dim dpPickerInicio As DateTimePicker = CType(ctlPanel.Controls.Find("dpInicio" & ctlPanel.Tag, False)(0), DateTimePicker)
                        Dim dpPickerFin As DateTimePicker = CType(ctlPanel.Controls.Find("dpFin" & ctlPanel.Tag, False)(0), DateTimePicker)

                        LeerDatosFiltros.AddValoresFiltrosListadoDiseñadoRow(drFiltro.NFiltro, "", dpPickerInicio.Value.ToString("dd/MM/yyyy"), dpPickerFin.Value.ToString("dd/MM/yyyy"), "", True)
                    Case 1, 3
                        Dim txtTexto As TextBox = CType(ctlPanel.Controls.Find("txt" & ctlPanel.Tag, False)(0), TextBox)

                        LeerDatosFiltros.AddValoresFiltrosListadoDiseñadoRow(drFiltro.NFiltro, txtTexto.Text, "", "", "", True)
                    Case 2, 4
                        Dim txtTexto As TextBox = CType(ctlPanel.Controls.Find("txt" & ctlPanel.Tag, False)(0), TextBox)
                        Dim lbLabel As Label = CType(ctlPanel.Controls.Find("lb" & ctlPanel.Tag, False)(0), Label)

                        LeerDatosFiltros.AddValoresFiltrosListadoDiseñadoRow(drFiltro.NFiltro, txtTexto.Text, "", "", lbLabel.Text, True)
                End Select
            Else
                LeerDatosFiltros.AddValoresFiltrosListadoDiseñadoRow(drFiltro.NFiltro, "", "", "", "", False)
            End If
        Next
    End Function

    ''' <summary>
    ''' Unticking only hides the inputs and keeps their contents, so ticking again restores the
    ''' previous values.
    ''' </summary>
    Private Sub chMuestra_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chMuestra.CheckedChanged
        Dim ch As CheckBox = CType(sender, CheckBox)

        For Each ctlControl As Control In ch.Parent.Controls
            If ctlControl.Name <> ch.Name Then
                ctlControl.Visible = ch.Checked
            End If
        Next
    End Sub
    ''' <summary>
    ''' Both text-box handlers pass the sender to FormatoTextBox with the same argument.
    ''' </summary>
    Private Sub txtSimpleMuestra_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSimpleMuestra.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
    Private Sub txtCodigoMuestra_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCodigoMuestra.TextChanged
        FormatoTextBox(sender, 55)
    End Sub
    ''' <summary>
    ''' Province and locality searches are narrowed by the first country filter, and locality
    ''' searches also by the first province filter, found by search type among all panels. The loop
    ''' stops at that first match even when its type is not 2, leaving the code empty; it also reads
    ''' the text whether or not that filter is ticked.
    ''' </summary>
    Private Sub btnMuestra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMuestra.Click
        Dim btn As Button = CType(sender, Button)
        Dim drFiltro As dsAplicacion.FiltrosListadoDiseñadoRow = Listado.CargarDatosFiltro(btn.Parent.Tag)
        Dim txtTexto As TextBox = CType(btn.Parent.Controls.Find("txt" & btn.Parent.Tag, False)(0), TextBox)
        Dim strNPais As String = "", strNProvincia As String = ""

        Select Case drFiltro.TipoBuscador
            Case = dlgBuscador.Buscadores.bProvincias, _
                 = dlgBuscador.Buscadores.bLocalidades
                For Each ctlControl As Control In flpFiltros.Controls
                    Dim drEsteFiltro As dsAplicacion.FiltrosListadoDiseñadoRow = Listado.CargarDatosFiltro(ctlControl.Tag)

                    If drEsteFiltro.TipoBuscador = dlgBuscador.Buscadores.bPaises Then
                        Select Case drEsteFiltro.TipoFiltro
                            Case = 2
                                Dim txtEsteTexto As TextBox = CType(ctlControl.Controls.Find("txt" & ctlControl.Tag, False)(0), TextBox)
                                strNPais = txtEsteTexto.Text
                        End Select
                        Exit For
                    End If
                Next
        End Select

        If drFiltro.TipoBuscador = dlgBuscador.Buscadores.bLocalidades Then
            For Each ctlControl As Control In flpFiltros.Controls
                Dim drEsteFiltro As dsAplicacion.FiltrosListadoDiseñadoRow = Listado.CargarDatosFiltro(ctlControl.Tag)

                If drEsteFiltro.TipoBuscador = dlgBuscador.Buscadores.bProvincias Then
                    Select Case drEsteFiltro.TipoFiltro
                        Case = 2
                            Dim txtEsteTexto As TextBox = CType(ctlControl.Controls.Find("txt" & ctlControl.Tag, False)(0), TextBox)
                            strNProvincia = txtEsteTexto.Text
                    End Select
                    Exit For
                End If
            Next
        End If

        ' A positive search type opens the general search dialog; zero or below opens the article
        ' search instead.
        If drFiltro.TipoBuscador > 0 Then
            'Si tiene buscador
            Dim dlg As New dlgBuscador
            dlg.Owner = Me
            dlg.TipoBuscador = drFiltro.TipoBuscador
            dlg.NPais = strNPais
            dlg.NProvincia = strNProvincia

            dlg.ShowDialog()

            ' The result is applied only when the returned code is numeric; otherwise the inputs
            ' keep their previous values.
            If IsNumeric(dlg.Codigo) Then
                ' Type 2 receives the code, type 4 the reference and type 3 the name; the first
                ' two also get the name in their label.
                Select Case drFiltro.TipoFiltro
                    Case 2
                        txtTexto.Text = dlg.Codigo
                        Dim lbLabel As Label = CType(btn.Parent.Controls.Find("lb" & btn.Parent.Tag, False)(0), Label)
                        lbLabel.Text = dlg.Nombre
                    Case 4
                        txtTexto.Text = dlg.Referencia
                        Dim lbLabel As Label = CType(btn.Parent.Controls.Find("lb" & btn.Parent.Tag, False)(0), Label)
                        lbLabel.Text = dlg.Nombre
                    Case 3
                        txtTexto.Text = dlg.Nombre
                End Select
            End If
        Else
            Dim dlg As New dlgBuscadorArticulos

            Dim dsArticulos As New DataSet

            dlg.Owner = Me
            dlg.ShowDialog()

            ' The article dialog reports acceptance through OK rather than a numeric code, but
            ' fills the fields by type in the same way.
            If dlg.OK Then
                Select Case drFiltro.TipoFiltro
                    Case 2
                        txtTexto.Text = dlg.Codigo
                        Dim lbLabel As Label = CType(btn.Parent.Controls.Find("lb" & btn.Parent.Tag, False)(0), Label)
                        lbLabel.Text = dlg.Nombre
                    Case 4
                        txtTexto.Text = dlg.Referencia
                        Dim lbLabel As Label = CType(btn.Parent.Controls.Find("lb" & btn.Parent.Tag, False)(0), Label)
                        lbLabel.Text = dlg.Nombre
                    Case 3
                        txtTexto.Text = dlg.Nombre
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exports the grid as currently bound, so it reflects the last generated list.
    ''' </summary>
    Private Sub btnExportarExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExportarExcel.Click
        ExportarExcel(dg)
    End Sub
End Class
