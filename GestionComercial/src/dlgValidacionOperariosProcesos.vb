''' <summary>
''' Lets a production terminal register which operators take part in one process of an order line,
''' and returns them to the caller. The caller sets the public order, line and process fields before
''' showing the form, because the Load handler uses them to fill the labels and to decide whether
''' label printing is offered. Operators enter the grid from a serial barcode reader polled by a
''' timer or through a login dialog. Accept copies the grid into the public table and sets the flag;
''' every path that opens another dialog or closes this one first disables the reader timer.
''' </summary>
Public Class dlgValidacionOperariosProcesos
#Region "Declaraciones"
    ''' <summary>
    ''' Read in Load, so it must be set before the form is shown; it also builds the order object
    ''' and appears as the order label.
    ''' </summary>
    Public NOrden As String
    Public IDLinea As Integer
    Public NProceso As Integer
    Public TipoEnvase As Integer
    Public NEnvase As Integer
    ''' <summary>
    ''' Accept sets this to True and Cancel to False, so the caller can tell which button closed the
    ''' form.
    ''' </summary>
    Public Ok As Boolean
    ''' <summary>
    ''' Filled by Accept with a single NOperario column, one row per grid row in grid order.
    ''' </summary>
    Public dtOperarios As DataTable
    Private Orden As clsOrdenProduccion

#End Region
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Nothing is returned while the grid has no operators, and the form stays open.
        If dgOperarios.Rows.Count = 0 Then
            MsgBox("Atención: Debe seleccionar un proceso", MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim dtOperariosSalida As New DataTable
        dtOperariosSalida.Columns.Add("NOperario")
        For Each ro As DataGridViewRow In dgOperarios.Rows
            Dim drNew As DataRow = dtOperariosSalida.NewRow
            drNew.Item("NOperario") = ro.Cells(cNOperario.Name).Value
            dtOperariosSalida.Rows.Add(drNew)
        Next
        dtOperarios = dtOperariosSalida

        tmrLectorCodigosBarras.Enabled = False
        tmrLectorCodigosBarras.Stop()
        Ok = True
        Me.Close()

    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        tmrLectorCodigosBarras.Enabled = False
        tmrLectorCodigosBarras.Stop()
        Ok = False
        Me.Close()
    End Sub

    Private Sub tmrLectorCodigosBarras_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrLectorCodigosBarras.Tick
        ' The timer is switched off during processing so that a message box shown here cannot let
        ' another tick run before this one ends; the last line switches it back on whatever
        ' happened.
        tmrLectorCodigosBarras.Enabled = False
        Dim leidos As String = TerminalProduccion.LectorPuertoSerie.DatosLeidos
        If leidos <> "" Then
            ' Clearing the buffer first means the same scan is handled only once, even if the
            ' lookup below throws.
            TerminalProduccion.LectorPuertoSerie.DatosLeidos = ""
            Try
                If Len(leidos) > 2 Then
                    If Mid(leidos, 1, 2) = "OP" Then
                        Dim NOperario As Integer
                        Dim Operario As String = Nothing
                        ' A scan is handled only when it is longer than two characters and starts
                        ' with "OP". The trimmed text after those two characters is the card code.
                        ' A result above zero counts as a valid operator, and the operator name is
                        ' returned by reference.
                        NOperario = clsOrdenProduccion.ComprobarTarjetaAccesoOperario(Mid(leidos.Trim, 3), Operario)
                        If NOperario > 0 Then
                            Dim encontrada As Boolean = False
                            ' Duplicates are checked against every row before anything is added,
                            ' so an operator appears once in the grid.
                            For Each r As DataGridViewRow In dgOperarios.Rows
                                If r.Cells(cNOperario.Index).Value = NOperario Then
                                    MsgBox("Atención: Ya se ha seleccionado este operario", MsgBoxStyle.Information)
                                    encontrada = True
                                End If
                            Next
                            'Añadir una linea
                            If Not encontrada Then
                                Dim fila As Integer = dgOperarios.Rows.Add()
                                dgOperarios.Rows(fila).Cells(cNOperario.Index).Value = NOperario
                                dgOperarios.Rows(fila).Cells(cOperario.Index).Value = Operario
                            End If
                        End If
                    End If
                End If
            Catch ex As Exception
                MsgBox("Atención: " & ex.Message, MsgBoxStyle.Exclamation)
            End Try

        End If

        tmrLectorCodigosBarras.Enabled = True
    End Sub

    Private Sub dlgValidacionOperariosProcesos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The reader timer is started only when the terminal has the reader turned on; otherwise
        ' operators come only from the login button.
        If TerminalProduccion.ActivarLector Then
            LectorPuertoSerie.DatosLeidos = ""
            tmrLectorCodigosBarras.Enabled = True
            tmrLectorCodigosBarras.Start()
        End If

        Orden = New clsOrdenProduccion(NOrden)
        Dim dtDatos As New DataTable
        lbOrden.Text = NOrden
        dtDatos = Orden.ObtenerDatosLineaArticulo(IDLinea)
        ' These labels read the first row of the line data, so the lookup must return at least one
        ' row.
        lbReferencia.Text = dtDatos.Rows(0).Item("Referencia")
        lbArticulo.Text = dtDatos.Rows(0).Item("Articulo")
        lbTalla.Text = dtDatos.Rows(0).Item("Talla")
        lbColor.Text = dtDatos.Rows(0).Item("Color")

        ConsultaSQL("SELECT * FROM ProcesosProduccion WHERE Codigo='" & NProceso & "'", dtDatos, -1)

        If dtDatos.Rows.Count > 0 Then
            ' If no process row matches the code, the process label keeps its designer text.
            lbProceso.Text = ExtraeCampo(dtDatos.Rows(0).Item("Nombre"), "", "dd/MM/yy")
        End If
        ' The print button is shown only when the order's labelling detail has rows for this line
        ' and process with TipoEtiqueta 0, the same filter the print handler uses.
        btnImprimirUnidadesValidacion.Visible = IIf(New DataView(Orden.dtDetalleEtiquetadoOrden, "IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND TipoEtiqueta='0'", "", DataViewRowState.CurrentRows).ToTable.Rows.Count > 0, True, False)

    End Sub

    Private Sub btnImprimirUnidadesValidacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirUnidadesValidacion.Click
        Dim dtUnidades As New DataTable
        dtUnidades = New DataView(Orden.dtDetalleEtiquetadoOrden, "IDLineaArticulo='" & IDLinea & "' AND NProceso='" & NProceso & "' AND TipoEtiqueta='0'", "", DataViewRowState.CurrentRows).ToTable()
        ' The empty Cantidad column is there for the units dialog to fill in how many labels to
        ' print per row.
        dtUnidades.Columns.Add("Cantidad")

        tmrLectorCodigosBarras.Enabled = False
        Dim frm As New dlgImpresionUnidades
        frm.Owner = Me
        frm.NOrden = NOrden
        frm.IDLinea = IDLinea
        frm.NProceso = NProceso
        frm.dtUnidades = dtUnidades
        frm.ShowDialog()

        If frm.ok Then
            Dim dlg As New dlgAvisoProduccion
            dlg.Owner = Me
            dlg.Mensaje = "IMPRIMIENDO..."
            dlg.Show()
            dlg.BringToFront()
            ' DoEvents lets the non-modal "printing" notice paint before the blocking print loop
            ' starts.
            System.Windows.Forms.Application.DoEvents()

            For Each dr As DataRow In frm.dtUnidades.Rows
                ' Blank or non-numeric quantities become 0, so only rows with a positive quantity
                ' are printed.
                If TextoNumerico(ExtraeCampo(dr.Item("Cantidad"), 0, "dd/MM/yy"), "0", -1, False) > 0 Then
                    clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, dr.Item("NNivelSaldo"), TextoNumerico(ExtraeCampo(dr.Item("Cantidad"), 0, "dd/MM/yy"), "0", -1, False), TerminalProduccion.EtiquetadoraUnidades, 0, Nothing)
                End If
            Next
            dlg.Close()
        End If
        ' The timer is turned back on only if the terminal has the reader enabled, matching Load.
        tmrLectorCodigosBarras.Enabled = TerminalProduccion.ActivarLector
    End Sub

    Private Sub ActivarTimers(ByVal activo As Boolean)
        tmrLectorCodigosBarras.Enabled = activo
    End Sub

    Private Sub btnEntrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEntrada.Click
        ActivarTimers(False)
        Dim frm As New frmLogin
        frm.Owner = Me
        frm.ShowDialog()
        ' The timer comes back on as soon as the login closes, even when the login is cancelled.
        ActivarTimers(TerminalProduccion.ActivarLector)
        If frm.Ok Then
            Dim encontrada As Boolean = False
            For Each r As DataGridViewRow In dgOperarios.Rows
                If r.Cells(cNOperario.Index).Value = frm.NOperario Then
                    MsgBox("Atención: Ya se ha seleccionado este operario", MsgBoxStyle.Information)
                    encontrada = True
                End If
            Next
            'Añadir una linea
            If Not encontrada Then
                Dim fila As Integer = dgOperarios.Rows.Add()
                dgOperarios.Rows(fila).Cells(cNOperario.Index).Value = frm.NOperario
                dgOperarios.Rows(fila).Cells(cOperario.Index).Value = frm.Operario
            End If
        End If
    End Sub

    Private Sub btnSalida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalida.Click
        If dgOperarios.SelectedRows.Count > 0 Then
            ' Only the first selected row is removed, even when several rows are selected.
            dgOperarios.Rows.Remove(dgOperarios.SelectedRows(0))
        End If
    End Sub
End Class
