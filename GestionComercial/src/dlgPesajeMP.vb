''' <summary>
''' Weighs one raw material for a production order. A timer polls the shared production scale and
''' subtracts the tare of the chosen support to show a net weight. Each confirmed reading is added
''' to an in-memory table shown in the grid, and the table's sum is kept in PesoTotal. When the
''' module and the material both use lot control, weighing stays blocked until the lot is confirmed,
''' either by a barcode scan collected through a second timer or by typing it in dlgTeclado;
''' ValidarLoteFila checks both paths, and every accepted weighing disables the button again.
''' </summary>
Public Class dlgPesajeMP
    Public NOrden As String
    Public IDLinea As Integer
    Public NMateriaPrima As Integer
    Public Color As String
    Public NLote As String
    ''' <summary>
    ''' Net reading, which is the scale weight minus PesoSoporte; it is 0 while the scale is not in
    ''' the running state.
    ''' </summary>
    Public PesoBascula As Decimal = 0
    ''' <summary>
    ''' Sum of the Peso column of dtPesadas, recalculated by ActualizarPesadas.
    ''' </summary>
    Public PesoTotal As Decimal = 0
    Private dtSoportes As DataTable
    Private dtPesadas As New dsAplicacion.PesadasBasculaProduccionDataTable
    ''' <summary>
    ''' Tare of the selected support, taken from cbSoporte_SelectedIndexChanged; it stays 0 when the
    ''' material has no supports.
    ''' </summary>
    Private PesoSoporte As Decimal = 0
    Private texto As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Stops the reader timer so a scan arriving during or after closing is not handled by a
    ''' disposed form.
    ''' </summary>
    Private Sub dlgPesajeMP_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        tmrLectorCodigosBarras.Stop()
        tmrLectorCodigosBarras.Enabled = False
    End Sub

    Private Sub dlgPesajeMP_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim MateriaPrima As New clsMateriasPrimas(NMateriaPrima)

        ' Lot entry is used only when both the global module and this material enable lot control.
        ' Without a lot given by the caller, validation starts disabled and waits for a scan or a
        ' typed lot.
        If ModuloControlLotes And MateriaPrima.ControlLotes Then
            PanelLote.Visible = True
            If NLote = "" Then btnValidarPeso.Enabled = False
        End If

        lbMateriaPrima.Text = MateriaPrima.Nombre
        lbColor.Text = Color
        lbLote.Text = NLote
        ' Clears any pending reader data before enabling the reader timer, so a code scanned
        ' before the dialog opened is not applied to this material.
        If TerminalProduccion.ActivarLector Then
            LectorPuertoSerie.DatosLeidos = ""
            tmrLectorCodigosBarras.Enabled = True
        End If
        CargarComboSoportes()
        tmrBascula.Enabled = True
        tmrBascula.Start()

        ' Only the columns defined on the grid are shown, including the cEliminarPesada column
        ' used for deleting rows.
        dgDetallePesajes.AutoGenerateColumns = False
        dgDetallePesajes.DataSource = dtPesadas
        ' Sets the total label even when no weighings exist yet; SUM over no rows is passed to
        ' ExtraeCampo with 0 as the default.
        ActualizarPesadas()
    End Sub

    Private Sub CargarComboSoportes()
        cbSoporte.DisplayMember = "Nombre"
        cbSoporte.ValueMember = "NSoporte"
        dtSoportes = clsMateriasPrimas.CargarTablaSoportes(NMateriaPrima)
        cbSoporte.DataSource = dtSoportes
        If cbSoporte.Items.Count > 0 Then
            cbSoporte.SelectedIndex = 0
        End If
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub ActualizarPeso()
        If BasculaProduccion.Estado = clsBasculaProduccion.EstadosBascula.Marcha Then
            ' For example, a scale reading of 12.500 with a 0.750 tare gives 11.750, shown as
            ' "11.750 Kg". The label is reassigned only when its text differs, so unchanged ticks
            ' cause no repaint.
            PesoBascula = BasculaProduccion.Peso - PesoSoporte
            If lbPesoBascula.Text <> PesoBascula.ToString("N3") & " Kg" Then lbPesoBascula.Text = PesoBascula.ToString("N3") & " Kg"
        Else
            ' Showing "-" and zeroing the value keeps a stale reading from being shown as current.
            PesoBascula = 0
            lbPesoBascula.Text = "-"
        End If
    End Sub

    Private Sub ActualizarPesadas()
        ' Renumbers rows 1..n in table order, so numbering stays continuous after a deletion:
        ' removing the 2nd of three rows makes the old 3rd row number 2.
        Dim I As Integer = 1
        For Each Fila As dsAplicacion.PesadasBasculaProduccionRow In dtPesadas.Rows
            Fila.NPesada = I
            I += 1
        Next
        PesoTotal = ExtraeCampo(dtPesadas.Compute("SUM(Peso)", ""), 0, "dd/MM/yy")
        lbPesoTotal.Text = PesoTotal.ToString("N3") & " Kg"
    End Sub

    Private Sub dgDetallePesajes_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgDetallePesajes.CellClick
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            ' Removing a row from the bound grid removes it from dtPesadas, and the recount then
            ' fixes the numbers and the total.
            If e.ColumnIndex = cEliminarPesada.Index Then
                dgDetallePesajes.Rows.Remove(dgDetallePesajes.Rows.Item(e.RowIndex))
                ActualizarPesadas()
            End If
        End If
    End Sub

    Private Sub tmrBascula_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrBascula.Tick
        ActualizarPeso()
    End Sub

    Private Sub cbSoporte_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cbSoporte.SelectedIndexChanged
        If cbSoporte.SelectedIndex >= 0 Then
            ' SelectedValue holds NSoporte because of the ValueMember set in CargarComboSoportes.
            PesoSoporte = clsMateriasPrimas.ObtenerPesoSoporte(NMateriaPrima, cbSoporte.SelectedValue)
        Else
            PesoSoporte = 0
        End If
    End Sub

    Private Sub btnValidarPeso_Click(sender As Object, e As EventArgs) Handles btnValidarPeso.Click
        If BasculaProduccion.Estado = clsBasculaProduccion.EstadosBascula.Marcha Then
            ' NPesada is passed as 0 and replaced by the renumbering in ActualizarPesadas. The
            ' weight stored is the one computed on the last scale tick.
            dtPesadas.AddPesadasBasculaProduccionRow(0, PesoBascula)
            ActualizarPesadas()
            ' Each weighing needs a new lot confirmation or scan before the next one can be added.
            btnValidarPeso.Enabled = False
        Else
            MsgBox("No hay comunicación con la báscula. No se puede añadir la pesada.", vbCritical)
        End If
    End Sub

    Private Sub tmrLectorCodigosBarras_Tick(sender As Object, e As EventArgs) Handles tmrLectorCodigosBarras.Tick
        Dim Lote As String
        Dim Cadena As String
        Dim Tokens() As String
        Dim Materia As clsDatosMateriaPrima
        ' The reader timer is off while a scan is handled, because the message boxes below pump
        ' messages and would let further ticks run this code again. It is switched back on at the
        ' end, also after an exception, since the Catch reports errors without rethrowing.
        tmrLectorCodigosBarras.Enabled = False
        ' A scan is read as "barcode/lot". For example, "ABC123/L45" gives the barcode ABC123 and
        ' the lot L45. Readings of two characters or fewer are dropped without a message.
        Lote = TerminalProduccion.LectorPuertoSerie.DatosLeidos
        If Lote <> "" Then
            TerminalProduccion.LectorPuertoSerie.DatosLeidos = ""
            Try
                If Len(Lote) > 2 Then
                    Cadena = Mid(Lote.Trim, 1)
                    Tokens = Cadena.Split("/"c)
                    If Tokens.Length > 0 Then
                        Materia = New clsDatosMateriaPrima
                        ' Looks the material up by an exact match on its barcode column.
                        Materia.CargarDatosDesdeColumna(Tokens(0), clsDatosMateriaPrima.ColumnasDatos.CodBarras, clsDatosMateriaPrima.TiposBusquedas.Identica, "", "", "", False, "")
                        If Materia.NMateriaPrima > 0 Then
                            ' The scanned item must match both the material and the colour this
                            ' dialog was opened for.
                            If Materia.NMateriaPrima = NMateriaPrima And Materia.Color = Color Then
                                ' A lot is used only when the scan has exactly two parts and the
                                ' material has lot control. Any other scan, such as "ABC/L1/X", is
                                ' handled as a scan without a lot.
                                If Tokens.Length = 2 And Materia.ControlLotes Then
                                    If Tokens(1) = NLote Then
                                        btnValidarPeso.Enabled = True
                                    Else
                                        ' A scanned lot is adopted only when none is set yet, and
                                        ' only after ValidarLoteFila accepts it. It then becomes
                                        ' fixed for the later scans.
                                        If NLote = "" Then
                                            Dim Errores As String = ""
                                            If Not ValidarLoteFila(Tokens(1), Errores) Then
                                                MsgBox(Errores, vbExclamation)
                                            Else
                                                NLote = Tokens(1)
                                                lbLote.Text = Tokens(1)
                                                btnValidarPeso.Enabled = True
                                            End If
                                        Else
                                            MsgBox("El lote seleccionado es distinto del actual", vbExclamation)
                                        End If
                                    End If
                                Else
                                    ' A scan without a lot can enable weighing only while the
                                    ' dialog has no lot set.
                                    If NLote <> "" Then
                                        MsgBox("La materia prima seleccionada no tiene lote especificado", vbExclamation)
                                    Else
                                        btnValidarPeso.Enabled = True
                                    End If
                                End If
                            Else
                                MsgBox("La materia prima y color seleccionados son distintos del actual", vbExclamation)

                            End If
                        Else
                            MsgBox("La Materia Prima seleccionada no existe", vbExclamation)
                        End If
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message, vbCritical)
            End Try
        End If
        tmrLectorCodigosBarras.Enabled = True
    End Sub

    ''' <summary>
    ''' Manual lot entry follows the same rules as scanning. Empty text is ignored, a new lot is
    ''' validated and adopted when none is set, and an existing lot must be typed exactly to enable
    ''' weighing.
    ''' </summary>
    Private Sub lbLote_Click(sender As Object, e As EventArgs) Handles lbLote.Click
        Using Form As New dlgTeclado
            Form.Owner = Me
            If Form.ShowDialog = Windows.Forms.DialogResult.OK Then
                Dim Errores As String = ""
                If Form.Texto.Text <> "" Then
                    If NLote = "" Then
                        If Not ValidarLoteFila(Form.Texto.Text, Errores) Then
                            MsgBox(Errores, vbExclamation)
                            Return
                        Else
                            NLote = Form.Texto.Text
                            lbLote.Text = Form.Texto.Text
                            btnValidarPeso.Enabled = True
                        End If
                    Else
                        If NLote <> Form.Texto.Text Then
                            MsgBox("El lote especificado no puede ser distinto.", vbExclamation)
                        Else
                            btnValidarPeso.Enabled = True
                        End If
                    End If
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Returns True without any check when the lot module is off. Otherwise it reports the first
    ''' failing rule through Errores: for a lot-controlled material the lot must be non-empty, must
    ''' exist, and must be validated for this material and colour, and for other materials any
    ''' non-empty lot is rejected.
    ''' </summary>
    Private Function ValidarLoteFila(Lote As String, ByRef Errores As String) As Boolean
        If ModuloControlLotes = True Then
            Dim MP As New clsMateriasPrimas(NMateriaPrima)
            If MP.ControlLotes Then
                If Lote = "" Then
                    Errores = "Debe especificar el lote"
                    Return False
                End If

                If Not clsMateriasPrimas.ExisteLote(NMateriaPrima, Color, Lote) Then
                    Errores = "El lote seleccionado no existe"
                    Return False
                End If

                If Not clsMateriasPrimas.LoteValidado(NMateriaPrima, Color, Lote) Then
                    Errores = "El lote seleccionado no está validado"
                    Return False
                End If
            Else
                If Lote <> "" Then
                    Errores = "No debe especificar lote en esta materia prima "
                    Return False
                End If
            End If
        End If
        Return True
    End Function
End Class
