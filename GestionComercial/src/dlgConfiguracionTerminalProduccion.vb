' Configuration dialog for a production terminal. On load it fills the lookup lists first:
' installed printers, serial ports, input IDs, machines, signal types and production processes. It
' then copies the saved local settings into the controls: terminal options, barcode reader,
' labelers, device inputs, machines and processes to display, and the scale. On accept it
' validates the grids and scale fields, stopping at the first problem with a message. Only then
' does it rebuild the local tables in a fresh clsDatosLocales and save them. The remaining
' handlers show or hide dependent controls, and one grid button resets a device counter over
' Modbus TCP.
Imports System.Drawing.Printing

Public Class dlgConfiguracionTerminalProduccion
    ''' <summary>
    ''' Used only to read the saved settings while loading. btnAceptar writes through its own new
    ''' instance instead.
    ''' </summary>
    Dim datoslocales As New clsDatosLocales

    ''' <summary>
    ''' All loading is delegated so the whole form is filled in one pass before it is shown.
    ''' </summary>
    Private Sub dlgConfiguracionTerminalProduccion_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        CargarConfigGeneral()
    End Sub

    Private Sub CargarConfigGeneral()


        ' In machine-communication mode these tabs are removed from view. The rest of the method
        ' still fills their controls, so saving writes their loaded values back unchanged.
        If ModoAplicacion = ModosAplicacion.COMUNICACIONMAQUINAS Then
            TabControl2.TabPages.Remove(tpGeneral)
            TabControl2.TabPages.Remove(tpLector)
            TabControl1.TabPages.Remove(tpVisualizacionMaquinas)
            TabControl2.TabPages.Remove(tpProcesos)
        End If

        'Cargamos las impresoras
        Dim impresora As String
        ' Printer names become the items of the labeler combo column. Saved labeler names loaded
        ' further down display only when they match one of these names.
        For Each impresora In PrinterSettings.InstalledPrinters
            cEtiquetadora.Items.Add(impresora)
        Next

        'Lector de codigos
        Dim i As Integer
        ' Each serial port name is added to both the barcode-reader port list and the scale port
        ' list, so both offer the same ports.
        For i = 0 To IO.Ports.SerialPort.GetPortNames.Length - 1
            cbPuertoLector.Items.Add(IO.Ports.SerialPort.GetPortNames()(i))
            cbPuertosBascula.Items.Add(IO.Ports.SerialPort.GetPortNames()(i))
        Next

        ' The combo columns are filled before any grid rows are created below. Otherwise loaded
        ' cell values would have no matching item to show.
        CargarEntradas()
        CargarSalidas()
        CargarComboMaquinas()
        CargarComboTiposSeñales()
        CargarComboProcesos()

        ' Only the first row of the terminal table is read. When the table is empty, the controls
        ' keep their designer values.
        If datoslocales.DatosLocales.TerminalProduccion.Rows.Count > 0 Then
            txtNTerminal.Text = ExtraeCampo(datoslocales.DatosLocales.TerminalProduccion.Rows(0).Item("NTerminal"), "1")
            chApagarEquipo.Checked = ExtraeCampo(datoslocales.DatosLocales.TerminalProduccion.Rows(0).Item("ApagarSalir"), False)
            chPantallaCompleta.Checked = ExtraeCampo(datoslocales.DatosLocales.TerminalProduccion.Rows(0).Item("PantallaCompleta"), False)
            chControlMaquinas.Checked = ExtraeCampo(datoslocales.DatosLocales.TerminalProduccion.Rows(0).Item("ControlMaquinas"), False)
            chBloqueoAutomaticoProceso.Checked = ExtraeCampo(datoslocales.DatosLocales.TerminalProduccion.Rows(0).Item("BloqueoAutomaticoProceso"), False)
            txtSegundosBloqueo.Text = ExtraeCampo(datoslocales.DatosLocales.TerminalProduccion.Rows(0).Item("SegundosBloqueo"), 0)
            chSalidaAutomaticaProceso.Checked = ExtraeCampo(datoslocales.DatosLocales.TerminalProduccion.Rows(0).Item("SalidaAutomaticaProceso"), False)
            txtSegundosSalida.Text = ExtraeCampo(datoslocales.DatosLocales.TerminalProduccion.Rows(0).Item("SegundosSalida"), 0)
            ' Both radio buttons come from the same stored flag, so exactly one ends up checked:
            ' True selects choosing a quantity, False selects total consumption.
            rbSeleccionCantidadConsumirMP.Checked = ExtraeCampo(datoslocales.DatosLocales.TerminalProduccion.Rows(0).Item("SeleccionCantidadConsumirMP"), False)
            rbConsumoTotalMP.Checked = Not ExtraeCampo(datoslocales.DatosLocales.TerminalProduccion.Rows(0).Item("SeleccionCantidadConsumirMP"), False)
            chEspecificarProcesosVisualizar.Checked = ExtraeCampo(datoslocales.DatosLocales.TerminalProduccion.Rows(0).Item("EspecificarProcesosVisualizar"), False)
        End If

        ' As with the terminal settings, only the first reader row is used, and nothing is set
        ' when the table is empty.
        If datoslocales.DatosLocales.LectorCodigoBarrasTerminalProduccion.Rows.Count > 0 Then
            chActivarLector.Checked = ExtraeCampo(datoslocales.DatosLocales.LectorCodigoBarrasTerminalProduccion.Rows(0).Item("Activado"), False)
            cbPuertoLector.Text = ExtraeCampo(datoslocales.DatosLocales.LectorCodigoBarrasTerminalProduccion.Rows(0).Item("Puerto"), "COM1")
            txtVelocidad.Text = ExtraeCampo(datoslocales.DatosLocales.LectorCodigoBarrasTerminalProduccion.Rows(0).Item("Velocidad"), "9600")
            txtDatos.Text = ExtraeCampo(datoslocales.DatosLocales.LectorCodigoBarrasTerminalProduccion.Rows(0).Item("Datos"), "8")
            cbParidad.Text = ExtraeCampo(datoslocales.DatosLocales.LectorCodigoBarrasTerminalProduccion.Rows(0).Item("Paridad"), "Ninguno")
            cbParada.Text = ExtraeCampo(datoslocales.DatosLocales.LectorCodigoBarrasTerminalProduccion.Rows(0).Item("Parada"), "1")
        End If

        Dim drEtiquetadora As DataRow
        For Each drEtiquetadora In datoslocales.DatosLocales.EtiquetadorasProduccion.Rows
            ' With the grid's new-row placeholder at the end, Rows.Add inserts above it, so the
            ' added row sits at Count - 2. Example: an empty grid has Count 1 (the placeholder);
            ' after Add, Count is 2 and the new row is at index 0.
            dgEtiquetadoras.Rows.Add()
            dgEtiquetadoras.Rows(dgEtiquetadoras.Rows.Count - 2).Cells(cEtiquetadora.Index).Value = ExtraeCampo(drEtiquetadora.Item("Etiquetadora"), "")
            dgEtiquetadoras.Rows(dgEtiquetadoras.Rows.Count - 2).Cells(cTipoEtiqueta.Index).Value = ExtraeCampo(drEtiquetadora.Item("TipoEtiqueta"), "")
        Next

        Dim drEntrada As DataRow
        For Each drEntrada In datoslocales.DatosLocales.EntradasDispositivos.Rows
            dgEntradasDispositivos.Rows.Add()
            dgEntradasDispositivos.Rows(dgEntradasDispositivos.Rows.Count - 2).Cells(cIPEntrada.Index).Value = CStr(ExtraeCampo(drEntrada.Item("IP"), ""))
            dgEntradasDispositivos.Rows(dgEntradasDispositivos.Rows.Count - 2).Cells(cPuertoEntrada.Index).Value = ExtraeCampo(drEntrada.Item("Puerto"), "")
            dgEntradasDispositivos.Rows(dgEntradasDispositivos.Rows.Count - 2).Cells(cIDEntrada.Index).Value = CStr(ExtraeCampo(drEntrada.Item("IDEntrada"), ""))
            ' The stored signal is a numeric position, turned back into the enum name held by the
            ' combo column filled in CargarComboTiposSeñales.
            dgEntradasDispositivos.Rows(dgEntradasDispositivos.Rows.Count - 2).Cells(cTipoSeñalEntrada.Index).Value = ObtenerNombreSeñal(ExtraeCampo(drEntrada.Item("TipoSeñal"), ""))
            dgEntradasDispositivos.Rows(dgEntradasDispositivos.Rows.Count - 2).Cells(cMaquinaEntrada.Index).Value = ExtraeCampo(drEntrada.Item("NMaquina"), "")
        Next

        Dim drVisualizacion As DataRow
        For Each drVisualizacion In datoslocales.DatosLocales.VisualizacionMaquinas.Rows
            dgVisualizacionMaquinas.Rows.Add()
            dgVisualizacionMaquinas.Rows(dgVisualizacionMaquinas.Rows.Count - 2).Cells(cMaquinaVisualizar.Index).Value = ExtraeCampo(drVisualizacion.Item("NMaquina"), "")
        Next

        Dim drProceso As DataRow
        For Each drProceso In datoslocales.DatosLocales.VisualizacionProcesos.Rows
            dgVisualizacionProcesos.Rows.Add()
            ' The process number is converted to Integer before going into the cell, whose combo
            ' column stores the Codigo of ProcesosProduccion as its value.
            dgVisualizacionProcesos.Rows(dgVisualizacionProcesos.Rows.Count - 2).Cells(cProceso.Index).Value = CInt(ExtraeCampo(drProceso.Item("NProceso"), ""))
        Next

        Dim dr As dsDatosLocales.BasculaProduccionRow
        ' The first scale row is read without the row-count check used for the other tables, so a
        ' BasculaProduccion row must already exist.
        dr = datoslocales.DatosLocales.BasculaProduccion.Item(0)
        ckActivarBascula.Checked = dr.Activado
        ' The scale type is stored as the combo index. Setting it raises
        ' cbTipoBascula_SelectedIndexChanged, which shows the serial settings group only for index
        ' 0.
        cbTipoBascula.SelectedIndex = dr.TipoBascula
        ' FindStringExact returns -1 when the saved port is not among the present serial ports.
        ' That leaves no selection, and saving an active serial scale is then blocked by the port
        ' check in btnAceptar.
        cbPuertosBascula.SelectedIndex = cbPuertosBascula.FindStringExact(dr.Puerto)
        txtVelocidadBascula.Text = dr.Velocidad
        txtDatosBascula.Text = dr.Datos
        ' Parity and stop bits are matched by exact text. A saved parity not in the list leaves
        ' index -1, which the parity check in btnAceptar then rejects.
        cbParidadBascula.SelectedIndex = cbParidadBascula.FindStringExact(dr.Paridad)
        cbParadaBascula.SelectedIndex = cbParadaBascula.FindStringExact(dr.Parada)
    End Sub

    ''' <summary>
    ''' Offers input IDs 0 to 7 for both input columns. The chosen ID also sets the Modbus coil
    ''' address in the counter reset, for example ID 3 gives coil 34 + 3 * 4 = 46.
    ''' </summary>
    Private Sub CargarEntradas()
        cIDEntrada.Items.Add("0")
        cIDEntrada.Items.Add("1")
        cIDEntrada.Items.Add("2")
        cIDEntrada.Items.Add("3")
        cIDEntrada.Items.Add("4")
        cIDEntrada.Items.Add("5")
        cIDEntrada.Items.Add("6")
        cIDEntrada.Items.Add("7")

        cIDEntradaSalida.Items.Add("0")
        cIDEntradaSalida.Items.Add("1")
        cIDEntradaSalida.Items.Add("2")
        cIDEntradaSalida.Items.Add("3")
        cIDEntradaSalida.Items.Add("4")
        cIDEntradaSalida.Items.Add("5")
        cIDEntradaSalida.Items.Add("6")
        cIDEntradaSalida.Items.Add("7")
    End Sub

    ''' <summary>
    ''' Called during load but adds no items.
    ''' </summary>
    Private Sub CargarSalidas()
    End Sub

    ''' <summary>
    ''' A single machine table feeds both machine columns. With Codigo as both value and display
    ''' member, the grid stores and shows the machine code.
    ''' </summary>
    Private Sub CargarComboMaquinas()
        Dim dt As New DataTable
        dt = clsMaquina.ObtenerListado()
        cMaquinaEntrada.ValueMember = "Codigo"
        cMaquinaEntrada.DisplayMember = "Codigo"
        cMaquinaEntrada.DataSource = dt

        cMaquinaVisualizar.ValueMember = "Codigo"
        cMaquinaVisualizar.DisplayMember = "Codigo"
        cMaquinaVisualizar.DataSource = dt
    End Sub

    ''' <summary>
    ''' The process column stores Codigo but shows Nombre, so saved rows keep the code while the
    ''' user picks by name.
    ''' </summary>
    Private Sub CargarComboProcesos()
        Dim dtProcesos As New DataTable
        ConsultaSQL("SELECT * FROM ProcesosProduccion", dtProcesos)
        cProceso.ValueMember = "Codigo"
        cProceso.DisplayMember = "Nombre"
        cProceso.DataSource = dtProcesos
    End Sub

    ''' <summary>
    ''' Looks up a process name by its code for the duplicate-process message. When a row is found,
    ''' it returns the Nombre of the first matching row.
    ''' </summary>
    Private Function ObtenerNombreProceso(ByVal NProceso As Integer) As String
        Dim dt As New DataTable
        ConsultaSQL("SELECT * FROM ProcesosProduccion WHERE Codigo='" & NProceso & "'", dt)
        If dt.Rows.Count > 0 Then
            Return ExtraeCampo(dt.Rows(0).Item("Nombre"), "")
        Else
        End If
    End Function

    ''' <summary>
    ''' Adds the enum names in the order Enum.GetValues returns them. ObtenerCodigoSeñal and
    ''' ObtenerNombreSeñal rely on that same order.
    ''' </summary>
    Private Sub CargarComboTiposSeñales()
        Dim tipos As clsComunicacionDispositivo.SeñalesEntrada
        Dim valores As Array = System.Enum.GetValues(tipos.GetType)
        Dim i As Integer
        For i = 0 To valores.GetLength(0) - 1
            cTipoSeñalEntrada.Items.Add(valores(i).ToString)
        Next

    End Sub

    ''' <summary>
    ''' Returns the position of the name within Enum.GetValues, not a value read from the enum.
    ''' Example: the third name yields 2. A name with no match reaches the end without Return, so VB
    ''' returns the Integer default 0.
    ''' </summary>
    Private Function ObtenerCodigoSeñal(ByVal Señal As String) As Integer
        Dim tipos As clsComunicacionDispositivo.SeñalesEntrada
        Dim valores As Array = System.Enum.GetValues(tipos.GetType)
        Dim i As Integer
        For i = 0 To valores.GetLength(0) - 1
            If valores(i).ToString = Señal Then
                Return i
            End If
        Next
    End Function

    ''' <summary>
    ''' Indexes the GetValues array by position, the inverse of ObtenerCodigoSeñal, so a saved code
    ''' turns back into the same name. A position outside the array raises an exception.
    ''' </summary>
    Private Function ObtenerNombreSeñal(ByVal IDSeñal As Integer) As String
        Dim tipos As clsComunicacionDispositivo.SeñalesEntrada
        Dim valores As Array = System.Enum.GetValues(tipos.GetType)
        Return valores(IDSeñal).ToString
    End Function

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Runs every check before touching the saved data. Each failure shows a message, usually
    ''' selects the offending cell, and exits, so nothing is saved until every check passes.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim i, j As Integer

        If chControlMaquinas.Checked Then
            ' EndEdit commits the cell being edited so its latest value is included in the checks
            ' below.
            dgEntradasDispositivos.EndEdit()
            Dim drFila As DataGridViewRow
            For Each drFila In dgEntradasDispositivos.Rows
                If Not drFila.IsNewRow Then
                    ' In VB a Nothing value compares equal to "", so a cell never filled in is
                    ' caught here as well.
                    If drFila.Cells(cIPEntrada.Index).Value = "" Then
                        MsgBox("Debe especificar la IP del dispositivo", MsgBoxStyle.Information)
                        drFila.Cells(cIPEntrada.Index).Selected = True
                        Exit Sub
                    End If
                    Dim ip As Net.IPAddress
                    ' IPAddress.TryParse accepts both IPv4 and IPv6 text. Any other text stops the
                    ' save.
                    If Not Net.IPAddress.TryParse(drFila.Cells(cIPEntrada.Index).Value, ip) Then
                        MsgBox("La dirección IP especificada no es correcta", MsgBoxStyle.Information)
                        drFila.Cells(cIPEntrada.Index).Selected = True
                        Exit Sub
                    End If
                    If CStr(drFila.Cells(cPuertoEntrada.Index).Value) = "" Then
                        MsgBox("Debe especificar el puerto del dispositivo", MsgBoxStyle.Information)
                        drFila.Cells(cPuertoEntrada.Index).Selected = True
                        Exit Sub
                    End If
                End If
            Next
            'Comprobamos que no haya dos entradas para una misma ip con la misma entrada
            For i = 0 To dgEntradasDispositivos.RowCount - 1
                ' Compares each row with every later row, so each pair is checked once. Example:
                ' two rows with the same IP and input 2 stop the save with a message naming input
                ' 2 and that IP.
                If Not dgEntradasDispositivos.Rows(i).IsNewRow Then
                    For j = i + 1 To dgEntradasDispositivos.RowCount - 1
                        If dgEntradasDispositivos.Item(cIPEntrada.Index, i).Value = dgEntradasDispositivos.Item(cIPEntrada.Index, j).Value And dgEntradasDispositivos.Item(cIDEntrada.Index, i).Value = dgEntradasDispositivos.Item(cIDEntrada.Index, j).Value Then
                            MsgBox("Atención: Se ha especificado más de una vez la entrada " & dgEntradasDispositivos.Item(cIDEntrada.Index, i).Value & " para la IP " & dgEntradasDispositivos.Item(cIPEntrada.Index, i).Value, MsgBoxStyle.Information)
                            dgEntradasDispositivos.Item(cIPEntrada.Index, i).Selected = True
                            Exit Sub
                        End If
                    Next
                End If
            Next

            'Comprobamos que no se repita ninguna máquina a visualizar

            dgVisualizacionMaquinas.EndEdit()
            ' Machines to display are checked for duplicates only when machine control is on,
            ' because their table is rebuilt only then.
            For i = 0 To dgVisualizacionMaquinas.RowCount - 1
                If Not dgVisualizacionMaquinas.Rows(i).IsNewRow Then
                    For j = i + 1 To dgVisualizacionMaquinas.RowCount - 1
                        If dgVisualizacionMaquinas.Item(cMaquinaVisualizar.Index, i).Value = dgVisualizacionMaquinas.Item(cMaquinaVisualizar.Index, j).Value Then
                            MsgBox("Atención: Se ha especificado más de una vez la máquina " & dgVisualizacionMaquinas.Item(cMaquinaVisualizar.Index, i).Value, MsgBoxStyle.Information)
                            dgVisualizacionMaquinas.Item(cMaquinaVisualizar.Index, i).Selected = True
                            Exit Sub
                        End If
                    Next
                End If
            Next
        End If

        ' Labelers are checked whatever the other options, since their table is always rebuilt.
        ' Both the printer and the label type are required.
        For Each drFila As DataGridViewRow In dgEtiquetadoras.Rows
            If Not drFila.IsNewRow Then
                If CStr(drFila.Cells(cEtiquetadora.Index).Value) = "" Then
                    MsgBox("Debe especificar la etiquetadora", MsgBoxStyle.Information)
                    drFila.Cells(cEtiquetadora.Index).Selected = True
                    Exit Sub
                End If
                If CStr(drFila.Cells(cTipoEtiqueta.Index).Value) = "" Then
                    MsgBox("Debe especificar el tipo de etiqueta a imprimir", MsgBoxStyle.Information)
                    drFila.Cells(cTipoEtiqueta.Index).Selected = True
                    Exit Sub
                End If
            End If
        Next

        ' Each label type may appear on only one row, so it maps to a single printer. This message
        ' selects no cell.
        dgEtiquetadoras.EndEdit()
        For i = 0 To dgEtiquetadoras.Rows.Count - 1
            If Not dgEtiquetadoras.Rows(i).IsNewRow Then
                For j = i + 1 To dgEtiquetadoras.Rows.Count - 1
                    If dgEtiquetadoras.Item(cTipoEtiqueta.Index, i).Value = dgEtiquetadoras.Item(cTipoEtiqueta.Index, j).Value Then
                        MsgBox("No se puede repetir un tipo de etiqueta", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                Next
            End If
        Next

        If chEspecificarProcesosVisualizar.Checked Then
            dgVisualizacionProcesos.EndEdit()
            ' A count of 1 or less means the grid holds at most the placeholder new row, so no
            ' process has been chosen.
            If dgVisualizacionProcesos.Rows.Count <= 1 Then
                MsgBox("Atención: Debe especificar almenos un proceso a visualizar", MsgBoxStyle.Information)

                Exit Sub
            End If

            For i = 0 To dgVisualizacionProcesos.RowCount - 1
                If Not dgVisualizacionProcesos.Rows(i).IsNewRow Then
                    For j = i + 1 To dgVisualizacionProcesos.RowCount - 1
                        If dgVisualizacionProcesos.Item(cProceso.Index, i).Value = dgVisualizacionProcesos.Item(cProceso.Index, j).Value Then
                            ' The duplicate message shows the process name by looking up the
                            ' stored code through ObtenerNombreProceso.
                            MsgBox("Atención: Se ha especificado más de una vez el proceso " & ObtenerNombreProceso(dgVisualizacionProcesos.Item(cProceso.Index, i).Value), MsgBoxStyle.Information)
                            dgVisualizacionProcesos.Item(cProceso.Index, i).Selected = True
                            Exit Sub
                        End If
                    Next
                End If
            Next
        End If

        ' The port is required only for an activated serial scale. Speed, parity and data bits are
        ' always required to save.
        If ckActivarBascula.Checked AndAlso cbTipoBascula.SelectedIndex = 0 AndAlso cbPuertosBascula.SelectedIndex < 0 Then
            MsgBox("Indique el puerto serie de comunicación con la bascula", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Speed and data bits must be numeric even when the scale is off or not serial, as the
        ' note above says.
        If Not IsNumeric(txtVelocidadBascula.Text) Then
            MsgBox("Indique la velocidad de comunicación con la báscula", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' An index of -1 means no parity is selected, for example when the saved parity text was
        ' not found while loading.
        If cbParidadBascula.SelectedIndex < 0 Then
            MsgBox("Indique la paridad de comunicación con la báscula", MsgBoxStyle.Information)
            Exit Sub
        End If

        If Not IsNumeric(txtDatosBascula.Text) Then
            MsgBox("Indique los bits de datos de comunicación con la bascula", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Starts at 1 so a blank box keeps that value. Short.TryParse rejects text that is not a
        ' whole number within the Short range, for example 40000.
        Dim nTerminal As Short = 1
        If txtNTerminal.Text <> "" AndAlso Not Short.TryParse(txtNTerminal.Text, nTerminal) Then
            MsgBox("Indique un número de terminal válido", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' A new instance starts with the saved data, as the field does at load. Tables that are
        ' not cleared below, such as inputs and machines while machine control is off, keep their
        ' previous rows.
        Dim databaselocales As New clsDatosLocales
        databaselocales.DatosLocales.TerminalProduccion.Rows.Clear()

        ' A blank terminal number is saved as 1.
        databaselocales.DatosLocales.TerminalProduccion.AddTerminalProduccionRow(nTerminal, chApagarEquipo.Checked, chPantallaCompleta.Checked, chControlMaquinas.Checked, chBloqueoAutomaticoProceso.Checked, TextoNumerico(txtSegundosBloqueo.Text, "0", , False), chSalidaAutomaticaProceso.Checked, TextoNumerico(txtSegundosSalida.Text, "0", , False), rbSeleccionCantidadConsumirMP.Checked, chEspecificarProcesosVisualizar.Checked)

        databaselocales.DatosLocales.LectorCodigoBarrasTerminalProduccion.Rows.Clear()
        ' Reader settings are saved as the raw text of their controls, with no validation.
        databaselocales.DatosLocales.LectorCodigoBarrasTerminalProduccion.AddLectorCodigoBarrasTerminalProduccionRow(cbPuertoLector.Text, txtVelocidad.Text, cbParidad.Text, cbParada.Text, txtDatos.Text, chActivarLector.Checked)

        databaselocales.DatosLocales.EtiquetadorasProduccion.Rows.Clear()
        For Each drFila As DataGridViewRow In dgEtiquetadoras.Rows
            If Not drFila.IsNewRow Then
                ' Only real rows are written; the placeholder new row is skipped. Cell values pass
                ' straight through as printer name and label type.
                databaselocales.DatosLocales.EtiquetadorasProduccion.AddEtiquetadorasProduccionRow(drFila.Cells(cEtiquetadora.Index).Value, drFila.Cells(cTipoEtiqueta.Index).Value)
            End If
        Next

        If chControlMaquinas.Checked Then
            Dim codseñal As Integer
            databaselocales.DatosLocales.EntradasDispositivos.Rows.Clear()
            For Each drFila As DataGridViewRow In dgEntradasDispositivos.Rows
                If Not drFila.IsNewRow Then
                    ' Converts the chosen signal name back to its numeric position, the form
                    ' CargarConfigGeneral reads when loading.
                    codseñal = ObtenerCodigoSeñal(drFila.Cells(cTipoSeñalEntrada.Index).Value)

                    databaselocales.DatosLocales.EntradasDispositivos.AddEntradasDispositivosRow(drFila.Cells(cIPEntrada.Index).Value, drFila.Cells(cPuertoEntrada.Index).Value, drFila.Cells(cIDEntrada.Index).Value, codseñal, drFila.Cells(cMaquinaEntrada.Index).Value)
                End If
            Next

            databaselocales.DatosLocales.VisualizacionMaquinas.Rows.Clear()
            For Each drFila As DataGridViewRow In dgVisualizacionMaquinas.Rows
                If Not drFila.IsNewRow Then
                    ' Stores each machine code chosen in the display grid.
                    databaselocales.DatosLocales.VisualizacionMaquinas.AddVisualizacionMaquinasRow(drFila.Cells(cMaquinaVisualizar.Index).Value)
                End If
            Next
        End If

        If chEspecificarProcesosVisualizar.Checked Then
            ' When the option is off, the process table is not cleared, so any earlier process
            ' list stays saved.
            databaselocales.DatosLocales.VisualizacionProcesos.Rows.Clear()
            For Each drFila As DataGridViewRow In dgVisualizacionProcesos.Rows
                If Not drFila.IsNewRow Then
                    databaselocales.DatosLocales.VisualizacionProcesos.AddVisualizacionProcesosRow(drFila.Cells(cProceso.Index).Value)
                End If
            Next
        End If

        databaselocales.DatosLocales.BasculaProduccion.Rows.Clear()
        ' The scale type is saved as the combo index. The port is saved as shown, which may be
        ' empty for a scale that is not serial.
        databaselocales.DatosLocales.BasculaProduccion.AddBasculaProduccionRow(cbTipoBascula.SelectedIndex, cbPuertosBascula.Text, txtVelocidadBascula.Text, cbParidadBascula.Text, cbParadaBascula.Text, txtDatosBascula.Text, ckActivarBascula.Checked)

        ' Everything is written in one call, after all tables have been rebuilt.
        databaselocales.Guardar()

        ' The new settings take effect only after a restart.
        MsgBox("Atención: Deberá reiniciar el programa para que los cambios realizados surjan efecto", MsgBoxStyle.Information)
        Me.Close()

    End Sub

    ''' <summary>
    ''' The reader settings group is shown only while the reader is enabled. Its values are saved
    ''' either way.
    ''' </summary>
    Private Sub chActivarLector_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chActivarLector.CheckedChanged
        If chActivarLector.Checked Then
            gbLector.Visible = True
        Else
            gbLector.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The device and visualization tabs are shown only while machine control is on, the same
    ''' condition under which they are validated and saved.
    ''' </summary>
    Private Sub chControlMaquinas_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chControlMaquinas.CheckedChanged
        If chControlMaquinas.Checked Then
            TabControl1.Visible = True
        Else
            TabControl1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Both seconds boxes go through FormatoTextBox with the same argument on every change.
    ''' </summary>
    Private Sub txtSegundosBloqueo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSegundosBloqueo.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' The seconds box and its two labels appear only while automatic lock is enabled.
    ''' </summary>
    Private Sub chBloqueoAutomaticoProceso_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chBloqueoAutomaticoProceso.CheckedChanged
        If chBloqueoAutomaticoProceso.Checked Then
            txtSegundosBloqueo.Visible = True
            Label5.Visible = True
            Label7.Visible = True
        Else
            txtSegundosBloqueo.Visible = False
            Label5.Visible = False
            Label7.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same formatting as the lock seconds box.
    ''' </summary>
    Private Sub txtSegundosSalida_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSegundosSalida.TextChanged
        FormatoTextBox(sender, 1)
    End Sub

    ''' <summary>
    ''' The seconds box and its two labels appear only while automatic exit is enabled.
    ''' </summary>
    Private Sub chSalidaAutomaticaProceso_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chSalidaAutomaticaProceso.CheckedChanged
        If chSalidaAutomaticaProceso.Checked Then
            txtSegundosSalida.Visible = True
            Label8.Visible = True
            Label9.Visible = True
        Else
            txtSegundosSalida.Visible = False
            Label8.Visible = False
            Label9.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Cancelling suppresses the grid's default error dialog, for example when a saved printer is
    ''' no longer installed and so has no matching item.
    ''' </summary>
    Private Sub dgEtiquetadoras_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgEtiquetadoras.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Handles the reset button column; RowIndex &gt;= 0 excludes the header row. Only rows whose
    ''' signal is ValidaciónOK are reset, by connecting over TCP with 10-second timeouts and writing
    ''' 1 to coil 34 + 4 * input ID. Example: input 2 writes coil 42.
    ''' </summary>
    Private Sub dgEntradasDispositivos_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgEntradasDispositivos.CellClick
        If e.ColumnIndex = cReset.Index AndAlso e.RowIndex >= 0 Then
            If dgEntradasDispositivos.Rows(e.RowIndex).Cells(cTipoSeñalEntrada.Index).Value = "ValidaciónOK" Then
                Try
                    Dim ClienteModbus As New Advantech.Adam.AdamSocket
                    ClienteModbus.SetTimeout(10000, 10000, 10000)
                    ' The port cell passes through TextoNumerico with "0" as its second argument.
                    ' A failed connect shows a message, and any exception shows the reset-failed
                    ' message.
                    If ClienteModbus.Connect(dgEntradasDispositivos.Rows(e.RowIndex).Cells(cIPEntrada.Index).Value, Net.Sockets.ProtocolType.Tcp, TextoNumerico(dgEntradasDispositivos.Rows(e.RowIndex).Cells(cPuertoEntrada.Index).Value, "0")) Then
                        ClienteModbus.Modbus().ForceSingleCoil(34 + CInt(dgEntradasDispositivos.Rows(e.RowIndex).Cells(cIDEntrada.Index).Value) * 4, 1)
                        MsgBox("Contador reseteado correctamente", MsgBoxStyle.Information)
                    Else
                        MsgBox("Imposible conectar con el dispositivo.", MsgBoxStyle.Information)
                    End If
                Catch ex As Exception
                    MsgBox("Atención: No se ha podido resetear el contador seleccionado, revise la ip y el puerto", MsgBoxStyle.Information)
                    Exit Sub
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Cancels data errors so a value not found in a combo column shows no error dialog.
    ''' </summary>
    Private Sub dgEntradasDispositivos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgEntradasDispositivos.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Same suppression for machine codes that are not in the machine list.
    ''' </summary>
    Private Sub dgVisualizacionMaquinas_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgVisualizacionMaquinas.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' The process grid is shown only while choosing processes is enabled, the same condition under
    ''' which it is validated and saved.
    ''' </summary>
    Private Sub chEspecificarProcesosVisualizar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chEspecificarProcesosVisualizar.CheckedChanged
        If chEspecificarProcesosVisualizar.Checked Then
            dgVisualizacionProcesos.Visible = True
        Else
            dgVisualizacionProcesos.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Same suppression for process codes not present in ProcesosProduccion.
    ''' </summary>
    Private Sub dgVisualizacionProcesos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgVisualizacionProcesos.DataError
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Index 0 is the serial scale, the only type that shows the serial settings group and requires
    ''' a port when saving.
    ''' </summary>
    Private Sub cbTipoBascula_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbTipoBascula.SelectedIndexChanged
        Select Case cbTipoBascula.SelectedIndex
            Case 0
                gbComunicacionSerieBascula.Visible = True
            Case Else
                gbComunicacionSerieBascula.Visible = False
        End Select
    End Sub
End Class
