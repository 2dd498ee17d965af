''' <summary>
''' Dialog for preparing a composite article: from the caller's grid row and preparation header, it
''' lists the article's components from compArticulo, scaled by the target quantity, and counts how
''' many complete units the prepared components can make. Components are marked prepared by
''' barcodes, which a timer reads from the serial reader, or by two buttons that add or remove one
''' unit's worth of every component. After each change ObtenerCantidadPosible recomputes the count
''' shown in lbCantPreparada, which turns green when it equals lbCantPreparar. The caller sets
''' FilaArticulo and PreparacionAC before showing the dialog and reads CantidadPreparada after an OK
''' result.
''' </summary>
Public Class dlgDetalleComposicionArticulos

    ''' <summary>
    ''' Caller's grid row for the composite article; its cNArticulo cell keys every compArticulo
    ''' query here, and Load does nothing when it is Nothing.
    ''' </summary>
    Public FilaArticulo As DataGridViewRow
    ''' <summary>
    ''' Preparation header shown in the labels; it is read only in Load, and only when FilaArticulo
    ''' is set.
    ''' </summary>
    Public PreparacionAC As clsPreparacionArticulosCompuestos
    ''' <summary>
    ''' Result for the caller: the complete-unit count taken from lbCantPreparada, written only when
    ''' Accept is clicked.
    ''' </summary>
    Public CantidadPreparada As Double

    Private Sub dlgDetalleComposicionArticulos_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        'Evento keydown de la pantalla, captura las teclas ENTER y ESC para que el usuario pueda
        'moverse con ellas entre las distinas opciones
        Select Case e.KeyCode
            Case Keys.Enter
                ' Going through PerformClick keeps the keyboard path the same as clicking, so
                ' Enter also stores CantidadPreparada.
                btnAceptar.PerformClick()
            Case Keys.Escape
                btnCancelar.PerformClick()
        End Select
    End Sub

    Private Sub dlgDetalleComposicionArticulos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Without a source row nothing is loaded and the scanner timer never starts, leaving an
        ' empty grid.
        If FilaArticulo IsNot Nothing Then
            lbNPreparacion.Text = PreparacionAC.NPreparacion
            lbFecha.Text = PreparacionAC.Fecha
            lbDescripcion.Text = PreparacionAC.Descripcion
            lbArticulo.Text = FilaArticulo.Cells("cArticulo").Value
            ' Setting zero also fires lbCantPreparada_TextChanged, which colours the label by
            ' comparing zero with the target.
            lbCantPreparada.Text = 0
            lbUbicacion.Text = FilaArticulo.Cells("cUbicacion").Value
            ' Components must be in the grid before the timer starts, because each tick matches
            ' scanned codes against the grid rows.
            ObtenerComposicionArticulos()
            TimerLectorPuertoSerie.Enabled = True
            TimerLectorPuertoSerie.Start()
        End If
    End Sub

    ''' <summary>
    ''' Takes confirmed component stock back out for FilaGrid. For each component the amount is its
    ''' per-unit quantity times the current prepared count, and it is removed from the Confirmada
    ''' cells of matching rows, starting at the last row and carrying any remainder upward. Example:
    ''' an amount of 6 and a last matching row with 4 confirmed leave that row at 0, with 2 still to
    ''' take from earlier rows.
    ''' </summary>
    Private Sub DevolverArticulosBase(ByRef FilaGrid As DataGridViewRow)
        Dim Cantidad As Double
        Dim CantidadInicial As Double
        Dim Dt As DataTable
        Dim Dr As DataRow
        Dim Fila As Integer
        If FilaGrid Is Nothing Then Exit Sub
        Dt = New DataTable
        ' With no complete unit prepared there is nothing to return, so the query is skipped.
        If TextoNumerico(lbCantPreparada.Text) > 0 Then
            ConsultaSQL("Select nArticuloC,Color,Talla,Cantidad,NMedida from compArticulo where nArticulo='" & TextoSQL(FilaGrid.Cells("cNArticulo").Value) & "'", Dt)
            For Each Dr In Dt.Rows
                Cantidad = ExtraeCampo(Dr("Cantidad")) * TextoNumerico(lbCantPreparada.Text)
                CantidadInicial = ExtraeCampo(Dr("Cantidad")) * TextoNumerico(lbCantPreparada.Text)

                If Cantidad <> 0 Then
                    ' Walks bottom-up so the last matching rows are emptied first.
                    For Fila = dgArticulos.Rows.Count - 1 To 0 Step -1
                        If (Dr("NArticuloC") = dgArticulos.Rows(Fila).Cells(cNArticuloAB.Name).Value) And _
                            (Dr("Talla") = dgArticulos.Rows(Fila).Cells(cTallaAB.Name).Value) And _
                            (Dr("Color") = dgArticulos.Rows(Fila).Cells(cColorAB.Name).Value) And _
                            (Dr("NMedida") = dgArticulos.Rows(Fila).Cells(cMedidaAB.Name).Value) Then
                            ' Rows with nothing confirmed are skipped so the remainder is not
                            ' spent on them.
                            If dgArticulos.Rows(Fila).Cells(cCantidadConfirmadaAB.Name).Value <> 0 Then
                                'SI LA CANTIDAD A ENVIAR ES MAYOR A LA CANTIDAD PREPARADA
                                If Cantidad >= dgArticulos.Rows(Fila).Cells(cCantidadConfirmadaAB.Name).Value Then
                                    Cantidad -= dgArticulos.Rows(Fila).Cells(cCantidadConfirmadaAB.Name).Value
                                    dgArticulos.Rows(Fila).Cells(cCantidadConfirmadaAB.Name).Value = 0
                                Else
                                    dgArticulos.Rows(Fila).Cells(cCantidadConfirmadaAB.Name).Value -= Cantidad
                                    Cantidad = 0
                                End If
                            End If

                        End If
                    Next
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Moves per-unit quantity times the prepared count into the Confirmada cells, top-down. Each
    ''' matching row takes at most its unconfirmed prepared amount (Preparado minus Confirmada) and
    ''' passes the rest on. Example: an amount of 6 and a row with 4 prepared and 1 confirmed: the
    ''' row takes 3 and ends with 4 confirmed, leaving 3 for the next matching row.
    ''' </summary>
    Private Sub ConfirmarArticulosBase(ByRef FilaGrid As DataGridViewRow)
        Dim Cantidad As Double
        Dim CantidadInicial As Double
        Dim Dt As DataTable
        Dim Dr As DataRow
        Dim FilaC As DataGridViewRow
        If FilaGrid Is Nothing Then Exit Sub
        Dt = New DataTable
        ConsultaSQL("Select nArticuloC,Color,Talla,Cantidad,NMedida from compArticulo where nArticulo='" & TextoSQL(FilaGrid.Cells("cNArticulo").Value) & "'", Dt)

        For Each Dr In Dt.Rows
            Cantidad = ExtraeCampo(Dr("Cantidad")) * TextoNumerico(lbCantPreparada.Text)
            CantidadInicial = ExtraeCampo(Dr("Cantidad")) * TextoNumerico(lbCantPreparada.Text)

            If Cantidad <> 0 Then
                For Each FilaC In dgArticulos.Rows
                    If (Dr("NArticuloC") = FilaC.Cells(cNArticuloAB.Name).Value) And _
                        (Dr("Talla") = FilaC.Cells(cTallaAB.Name).Value) And _
                        (Dr("Color") = FilaC.Cells(cColorAB.Name).Value) And _
                        (Dr("NMedida") = FilaC.Cells(cMedidaAB.Name).Value) Then
                        'SI LA CANTIDAD A ENVIAR ES MAYOR A LA CANTIDAD PREPARADA
                        If Cantidad >= FilaC.Cells(cPreparadoAB.Name).Value - FilaC.Cells(cCantidadConfirmadaAB.Name).Value Then
                            Cantidad -= FilaC.Cells(cPreparadoAB.Name).Value - FilaC.Cells(cCantidadConfirmadaAB.Name).Value
                            ' Adding the gap makes Confirmada equal Preparado for this row.
                            FilaC.Cells(cCantidadConfirmadaAB.Name).Value += FilaC.Cells(cPreparadoAB.Name).Value - FilaC.Cells(cCantidadConfirmadaAB.Name).Value
                        Else
                            FilaC.Cells(cCantidadConfirmadaAB.Name).Value += Cantidad
                            Cantidad = 0
                        End If
                    End If
                Next
            End If
        Next

    End Sub

    ''' <summary>
    ''' Fills one component row from loaded article data. When Cantidad is numeric it becomes the
    ''' amount to prepare and Preparado is reset to zero, so rebuilding the grid discards progress.
    ''' </summary>
    Private Sub AsignarDatosFilaConceptosArticulosBase(ByVal Fila As Integer, ByVal DatosArticulo As clsDatosArticulo, ByVal Cantidad As String)

        dgArticulos.Rows(Fila).Cells(cNArticuloAB.Name).Value = DatosArticulo.NArticulo
        dgArticulos.Rows(Fila).Cells(cReferenciaAB.Name).Value = DatosArticulo.Referencia
        dgArticulos.Rows(Fila).Cells(cArticuloAB.Name).Value = DatosArticulo.Nombre
        If IsNumeric(Cantidad) Then
            dgArticulos.Rows(Fila).Cells(cPrepararAB.Name).Value = Cantidad
            dgArticulos.Rows(Fila).Cells(cPreparadoAB.Name).Value = 0
        End If

        ' Only the size and colour that the lookup fixed are written here; the others keep
        ' whatever the cell already holds.
        If DatosArticulo.TallaFiltrada Then dgArticulos.Rows(Fila).Cells(cTallaAB.Name).Value = DatosArticulo.Talla
        If DatosArticulo.ColorFiltrado Then dgArticulos.Rows(Fila).Cells(cColorAB.Name).Value = DatosArticulo.Color

        ' If the cell's size/colour pair is not a valid combination for the article, the unfixed
        ' parts fall back to the article's own values. If the pair is valid but differs from the
        ' loaded data, the article is reloaded for that pair, so the barcodes and tooltips below
        ' belong to it.
        If Not clsDatosArticulo.ExisteCombinacion(DatosArticulo.NArticulo, dgArticulos.Rows(Fila).Cells(cTallaAB.Name).Value, dgArticulos.Rows(Fila).Cells(cColorAB.Name).Value) Then
            If Not DatosArticulo.TallaFiltrada Then dgArticulos.Rows(Fila).Cells(cTallaAB.Name).Value = DatosArticulo.Talla
            If Not DatosArticulo.ColorFiltrado Then dgArticulos.Rows(Fila).Cells(cColorAB.Name).Value = DatosArticulo.Color

        Else
            If dgArticulos.Rows(Fila).Cells(cTallaAB.Name).Value <> DatosArticulo.Talla Or dgArticulos.Rows(Fila).Cells(cColorAB.Name).Value <> DatosArticulo.Color Then
                DatosArticulo.CargarDatosDesdeColumna(DatosArticulo.NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, dgArticulos.Rows(Fila).Cells(cTallaAB.Name).Value, dgArticulos.Rows(Fila).Cells(cColorAB.Name).Value)
            End If
        End If


        dgArticulos.Rows(Fila).Cells(cReferenciaAB.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgArticulos.Rows(Fila).Cells(cCodBarrasAB.Name).Value = DatosArticulo.CodBarras
        dgArticulos.Rows(Fila).Cells(cCodBarras2AB.Name).Value = DatosArticulo.CodBarras2
        dgArticulos.Rows(Fila).Cells(cRefClienteAB.Name).Value = DatosArticulo.ReferenciaCliente
        dgArticulos.Rows(Fila).Cells(cCodBarrasClienteAB.Name).Value = DatosArticulo.CodBarrasCliente
        dgArticulos.Rows(Fila).Cells(cRefProveedorAB.Name).Value = DatosArticulo.ReferenciaProveedor
        dgArticulos.Rows(Fila).Cells(cCodBarrasProvAB.Name).Value = DatosArticulo.CodBarrasProveedor


        dgArticulos.Rows(Fila).Cells(cArticuloAB.Name).ToolTipText = DatosArticulo.InformacionArticulo
        dgArticulos.Rows(Fila).Cells(cTallaAB.Name).ToolTipText = DatosArticulo.InformacionTallas
        dgArticulos.Rows(Fila).Cells(cColorAB.Name).ToolTipText = DatosArticulo.InformacionColores
        dgArticulos.Rows(Fila).Cells(cMedidaAB.Name).ToolTipText = DatosArticulo.InformacionMedidas

        dgArticulos.Rows(Fila).Cells(cNArticuloAB.Name).Value = DatosArticulo.NArticulo

        ' Measure: a fixed measure wins. Otherwise a measure already in the cell is kept if it
        ' exists for the combination, and only its quantity is refreshed. Failing both, the
        ' default sales measure and its quantity are used.
        If DatosArticulo.MedidaFiltrada Then
            dgArticulos.Rows(Fila).Cells(cMedidaAB.Name).Value = DatosArticulo.NMedida
            dgArticulos.Rows(Fila).Cells(cCantidadMedidaAB.Name).Value = CStr(DatosArticulo.CantidadMedida)
        ElseIf clsDatosArticulo.ExisteMedida(DatosArticulo.NArticulo, dgArticulos.Rows(Fila).Cells(cTallaAB.Name).Value, _
                                             dgArticulos.Rows(Fila).Cells(cColorAB.Name).Value, _
                                             dgArticulos.Rows(Fila).Cells(cMedidaAB.Name).Value) Then
            dgArticulos.Rows(Fila).Cells(cCantidadMedidaAB.Name).Value = clsDatosArticulo.CantidadMedidaCombinacion(DatosArticulo.NArticulo, dgArticulos.Rows(Fila).Cells(cTallaAB.Name).Value, dgArticulos.Rows(Fila).Cells(cColorAB.Name).Value, dgArticulos.Rows(Fila).Cells(cMedidaAB.Name).Value)
        Else
            dgArticulos.Rows(Fila).Cells(cMedidaAB.Name).Value = DatosArticulo.NMedidaVentaDefecto
            dgArticulos.Rows(Fila).Cells(cCantidadMedidaAB.Name).Value = DatosArticulo.CantidadMedidaVentaDefecto
        End If
        ' Re-reads the composition and writes the per-unit quantity into each row found so far,
        ' including the row just filled.
        ObtenerComposicionArticulosUnitario(True, True)
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from compArticulo with one row per distinct article/size/colour/measure.
    ''' Each row's amount to prepare is its per-unit quantity times lbCantPreparar. Example: 2 per
    ''' unit and a target of 5 give a Preparar value of 10.
    ''' </summary>
    Sub ObtenerComposicionArticulos()
        Dim DatosArticulo As New clsDatosArticulo
        Dim Dt As DataTable
        Dim Dr As DataRow
        Dim Fila As DataGridViewRow
        Dim nFila As Integer = -1
        dgArticulos.Rows.Clear()
        Dt = New DataTable
        ConsultaSQL("Select nArticuloC,Color,Talla,Cantidad,NMedida from compArticulo where nArticulo='" & TextoSQL(FilaArticulo.Cells("cNArticulo").Value) & "'", Dt)
        For Each Dr In Dt.Rows
            ' After the Clear, only rows added earlier in this loop can match, so a repeated
            ' component record overwrites its row instead of adding a second one.
            For Each Fila In dgArticulos.Rows
                If Fila.Cells(cNArticuloAB.Name).Value = Dr("NArticuloC") And _
                    Fila.Cells(cTallaAB.Name).Value = Dr("Talla") And _
                    Fila.Cells(cColorAB.Name).Value = Dr("Color") And _
                    Fila.Cells(cMedidaAB.Name).Value = Dr("NMedida") Then
                    nFila = Fila.Index
                    Exit For
                End If
            Next
            If nFila = -1 Then nFila = dgArticulos.Rows.Add     'Lo añade
            DatosArticulo.CargarDatosDesdeColumna(Dr("NArticuloC"), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Dr("Talla"), Dr("Color"), Dr("NMedida"))
            ' The Double product goes into a String parameter, so it arrives as text and is
            ' checked there with IsNumeric.
            AsignarDatosFilaConceptosArticulosBase(nFila, DatosArticulo, ExtraeCampo(Dr("Cantidad")) * TextoNumerico(lbCantPreparar.Text))
            ' Reset so the next record searches afresh instead of reusing this row.
            nFila = -1
        Next
    End Sub

    ''' <summary>
    ''' Applies one unit of the composite article to the grid. For each component record, the first
    ''' matching row gets its per-unit quantity stored (CargarValoresIniciales), added to Preparado
    ''' (Sumar) or subtracted from it. Example: a component used 3 per unit with 4 prepared goes to
    ''' 7 when adding and to 1 when removing.
    ''' </summary>
    Sub ObtenerComposicionArticulosUnitario(ByVal Sumar As Boolean, Optional ByVal CargarValoresIniciales As Boolean = False)
        Dim DatosArticulo As New clsDatosArticulo
        Dim Dt As DataTable
        Dim Dr As DataRow
        Dim Fila As DataGridViewRow
        Dim nFila As Integer = -1
        Dt = New DataTable
        ConsultaSQL("Select nArticuloC,Color,Talla,Cantidad,NMedida from compArticulo where nArticulo='" & TextoSQL(FilaArticulo.Cells("cNArticulo").Value) & "'", Dt)
        For Each Dr In Dt.Rows
            For Each Fila In dgArticulos.Rows
                If Fila.Cells(cNArticuloAB.Name).Value = Dr("NArticuloC") And _
                    Fila.Cells(cTallaAB.Name).Value = Dr("Talla") And _
                    Fila.Cells(cColorAB.Name).Value = Dr("Color") And _
                    Fila.Cells(cMedidaAB.Name).Value = Dr("NMedida") Then
                    nFila = Fila.Index
                    DatosArticulo.CargarDatosDesdeColumna(Dr("NArticuloC"), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Dr("Talla"), Dr("Color"), Dr("NMedida"))

                    ' CargarValoresIniciales takes priority over Sumar, so the initial load never
                    ' changes Preparado.
                    If CargarValoresIniciales Then
                        dgArticulos.Rows(nFila).Cells(cCantUniAB.Name).Value = ExtraeCampo(Dr("Cantidad"))
                    ElseIf Sumar Then
                        dgArticulos.Rows(nFila).Cells(cPreparadoAB.Name).Value = TextoNumerico(dgArticulos.Rows(nFila).Cells(cPreparadoAB.Name).Value) + ExtraeCampo(Dr("Cantidad"))
                    Else
                        dgArticulos.Rows(nFila).Cells(cPreparadoAB.Name).Value = TextoNumerico(dgArticulos.Rows(nFila).Cells(cPreparadoAB.Name).Value) - ExtraeCampo(Dr("Cantidad"))
                    End If
                    ' Only the first matching row is changed for each record.
                    Exit For
                End If
            Next
            nFila = -1
        Next
    End Sub
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' The label text is converted back to a number; this is the only place the result is
        ' stored.
        CantidadPreparada = TextoNumerico(lbCantPreparada.Text)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Adding is refused once the prepared count has reached the target.
        If Not (CDbl(TextoNumerico(lbCantPreparada.Text)) < CDbl(TextoNumerico(lbCantPreparar.Text))) Then Exit Sub
        ObtenerComposicionArticulosUnitario(True)
        ' The count is recomputed from the grid rather than incremented, so it only rises if every
        ' component now covers another unit.
        lbCantPreparada.Text = ObtenerCantidadPosible(FilaArticulo, -1)

    End Sub

    ''' <summary>
    ''' Polls the serial barcode reader. Scans are only taken while the main window's active MDI
    ''' child has the same caption as this dialog's owner; otherwise the timer keeps running and
    ''' checks again.
    ''' </summary>
    Private Sub TimerLectorPuertoSerie_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerLectorPuertoSerie.Tick
        If Principal.ActiveMdiChild Is Nothing Then Exit Sub
        If Principal.ActiveMdiChild.Text <> Me.Owner.Text Then Exit Sub

        ' Stopped while a scan is processed, so DoEvents below cannot let another tick re-enter
        ' this handler.
        TimerLectorPuertoSerie.Stop()
        TimerLectorPuertoSerie.Enabled = False

        Dim Dato As String
        Dim DatosArticulo As clsDatosArticulo
        If LectorPuertoSerie.DatosLeidos <> "" Then
            ' Keeps only the listed characters, then clears the buffer so the same read is not
            ' counted twice.
            Dato = PermitirCaracteres(LectorPuertoSerie.DatosLeidos, "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ/*-+,.;:_#@|?¿¡!$% ")
            LectorPuertoSerie.DatosLeidos = ""
            Application.DoEvents()
            DatosArticulo = New clsDatosArticulo
            For Each Fila As DataGridViewRow In dgArticulos.Rows
                ' Looks the code up by the first barcode and, failing that, by the second, limited
                ' to this row's measure; NArticulo 0 means nothing was found.
                DatosArticulo.CargarDatosDesdeColumna(Dato, clsDatosArticulo.ColumnasDatos.CodBarras, clsDatosArticulo.TiposBusquedas.Identica, , , Fila.Cells(cMedidaAB.Name).Value)
                If DatosArticulo.NArticulo = 0 Then DatosArticulo.CargarDatosDesdeColumna(Dato, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.Identica, , , Fila.Cells(cMedidaAB.Name).Value)
                If Not DatosArticulo.NArticulo = 0 Then
                    ' A scan counts only on the row with the same article, size, colour and
                    ' measure. That row gains one piece in Preparado, and the complete units are
                    ' recomputed.
                    If Fila.Cells(cNArticuloAB.Name).Value = DatosArticulo.NArticulo And _
                        Fila.Cells(cTallaAB.Name).Value = DatosArticulo.Talla And _
                        Fila.Cells(cColorAB.Name).Value = DatosArticulo.Color And _
                        Fila.Cells(cMedidaAB.Name).Value = DatosArticulo.NMedida Then
                        dgArticulos.Rows(Fila.Index).Cells(cPreparadoAB.Name).Value = TextoNumerico(dgArticulos.Rows(Fila.Index).Cells(cPreparadoAB.Name).Value) + 1
                        lbCantPreparada.Text = ObtenerCantidadPosible(FilaArticulo, -1)
                        TimerLectorPuertoSerie.Enabled = True
                        TimerLectorPuertoSerie.Start()
                    End If
                End If
            Next

        End If
        ' Restarted on every path, including when nothing was read, so polling continues.
        TimerLectorPuertoSerie.Enabled = True
        TimerLectorPuertoSerie.Start()
    End Sub


    ''' <summary>
    ''' Returns the number of complete composite units the grid can supply now, capped by ValorMax
    ''' (-1 means the lbCantPreparar target). For each component, the available pieces (Preparado
    ''' minus Confirmada, summed over matching rows) are divided by the per-unit quantity, and the
    ''' smallest result wins. Example: target 5; A at 2 per unit with 7 available gives 3; B at 1
    ''' per unit with 4 available gives 4; so 3 is returned.
    ''' </summary>
    Private Function ObtenerCantidadPosible(ByRef FilaGrid As DataGridViewRow, Optional ByVal ValorMax As Double = -1) As Double
        Dim CantidadDisponible As Integer
        Dim CantidadMenor As New Integer
        Dim Dt As New DataTable
        Dim Dr As DataRow
        Dim FilaC As DataGridViewRow
        Dim CantidadTotalDisponible As Double
        If ValorMax = -1 Then
            ValorMax = TextoNumerico(lbCantPreparar.Text)
        End If
        ' Starting from the target means the minimum never exceeds it, even when every component
        ' has a surplus.
        CantidadMenor = TextoNumerico(lbCantPreparar.Text)
        ConsultaSQL("Select nArticuloC,Color,Talla,Cantidad,NMedida from compArticulo where nArticulo='" & TextoSQL(FilaGrid.Cells("cNArticulo").Value) & "'", Dt)
        For Each Dr In Dt.Rows
            ' Reset per record; a component with no matching row contributes 0, which drives the
            ' result to 0.
            CantidadTotalDisponible = 0
            For Each FilaC In dgArticulos.Rows
                If (Dr("NArticuloC") = FilaC.Cells(cNArticuloAB.Name).Value) And _
                    (Dr("Talla") = FilaC.Cells(cTallaAB.Name).Value) And _
                    (Dr("Color") = FilaC.Cells(cColorAB.Name).Value) And _
                    (Dr("NMedida") = FilaC.Cells(cMedidaAB.Name).Value) Then
                    CantidadTotalDisponible += FilaC.Cells(cPreparadoAB.Name).Value - FilaC.Cells(cCantidadConfirmadaAB.Name).Value
                End If
            Next
            ' Dividing and rounding down drops the remainder, so 7
            ' prepared of a component used 2 per unit gives 3 complete units.
            CantidadDisponible = Math.Floor(CantidadTotalDisponible / CDbl(Dr("Cantidad")))
            If CantidadDisponible < CantidadMenor Then CantidadMenor = CantidadDisponible
        Next

        ' Returns the smaller of ValorMax and the component minimum.
        If ValorMax > CantidadMenor Then
            Return CantidadMenor

        End If
        Return ValorMax
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Removing is refused at zero, so Preparado is not reduced when no complete unit is
        ' counted.
        If TextoNumerico(lbCantPreparada.Text) > 0 Then
            ObtenerComposicionArticulosUnitario(False)
            lbCantPreparada.Text = ObtenerCantidadPosible(FilaArticulo, -1)
        End If
    End Sub

    Private Sub lbCantPreparada_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbCantPreparada.TextChanged
        ' Green marks the target reached exactly; any other value, above or below, shows salmon.
        If TextoNumerico(lbCantPreparada.Text) = TextoNumerico(lbCantPreparar.Text) Then
            lbCantPreparada.BackColor = Color.LightGreen
        Else
            lbCantPreparada.BackColor = Color.LightSalmon
        End If
    End Sub

    ''' <summary>
    ''' Applied to the article number in every compArticulo query here, where the value sits inside
    ''' single quotes.
    ''' </summary>
    Private Function TextoSQL(ByVal Valor As Object) As String
        'Duplica las comillas simples para usar el valor dentro de un literal SQL
        Return Convert.ToString(Valor).Replace("'", "''")
    End Function

End Class
