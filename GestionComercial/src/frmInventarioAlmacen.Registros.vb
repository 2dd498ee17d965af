' Runs the record handling of the warehouse inventory count screen. It adds and removes
' article/location records, opens an inventory, saves counted quantities row by row, refreshes the
' movement and picking columns, and prints reports. Every handler works on the shared Inventario
' object and the Tabla grid, so an inventory has to be opened through btnBuscar before the others
' are used. Each location is held in one grid cell as warehouse-aisle-row-height and is split on
' "-" wherever its parts are needed. After any change to the records, CargarTabla rebuilds the
' grid.
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmInventarioAlmacen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The dialog opens with the location currently chosen in the four combos. On OK, the record is
    ''' added only if that article, size, colour, lot and location combination does not exist yet.
    ''' The grid is then reloaded so the new line appears.
    ''' </summary>
    Private Sub btnAñadirRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAñadirRegistro.Click
        Dim f As New dlgAñadirArticuloUbicacionInventario
        f.NAlmacen = cbAlmacen.SelectedValue
        f.NPasillo = cbPasillo.SelectedValue
        f.Hilera = cbHilera.SelectedValue
        f.Altura = cbAltura.SelectedValue
        f.TerminalAlmacen = True
        f.Owner = Me
        f.ShowDialog()

        If f.OK Then
            ' The check and the insert use the values the dialog returns, not the combos, so a
            ' location changed in the dialog is the one that is stored.
            If Inventario.ComprobarRegistroArticuloUbicacion(f.NArticulo, f.Talla, f.Color, f.NLote, f.NAlmacen, f.NPasillo, f.Hilera, f.Altura) = True Then
                MsgBox("Ya existe el artículo/ubicación especificada", MsgBoxStyle.Information)
            Else
                Inventario.AgregarRegistroArticuloUbicacion(f.NArticulo, f.Talla, f.Color, f.NLote, f.NAlmacen, f.NPasillo, f.Hilera, f.Altura)
                Call CargarTabla()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The search dialog returns an empty Codigo when nothing is chosen, and in that case the
    ''' current inventory and grid stay as they are.
    ''' </summary>
    Private Sub btnBuscar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBuscar.Click
        Dim f As New dlgBuscador
        f.TipoBuscador = dlgBuscador.Buscadores.Inventarios
        f.Owner = Me
        f.ShowDialog()
        If (f.Codigo <> "") Then
            ' The newly opened count replaces the shared Inventario, so every later handler works
            ' on it.
            Inventario = New clsInventario(f.Codigo)
            Call ActualizarDatosControles()
            Call Habilitar(False)
            ' The timer is switched on only once an inventory is loaded, and the close button
            ' switches it off again.
            Timer1.Enabled = True
            Timer1.Start()

        End If
    End Sub


    Private Sub btnCerrarInventario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCerrarInventario.Click
        ' The closed count is let go, so the location filters no longer reload it.
        Inventario = Nothing
        Call Limpiar()
        Call Habilitar(False)
        ' The timer is disabled together with releasing the inventory, matching the way btnBuscar
        ' enables it.
        Timer1.Enabled = False
        Timer1.Stop()
    End Sub

    Private Sub Tabla_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellClick
        ' Header clicks arrive with RowIndex -1 and are ignored. Only the movements and quantity
        ' columns react to clicks.
        If e.RowIndex >= 0 Then
            If e.ColumnIndex = cVerMovimientos.Index Then
                Dim f As New dlgVerMovimientosInventario
                ' The location text is split into four parts. For example, "A1-3-2-4" gives
                ' warehouse "A1", aisle "3", row "2" and height "4", and the code expects all four
                ' to be present.
                Dim datos() As String = Tabla.Item(cUbicacion.Name, e.RowIndex).Value.ToString.Split("-")


                f.NInventario = Inventario.NInventario
                f.NArticulo = Tabla.Item(cNArticulo.Name, e.RowIndex).Value
                f.Talla = Tabla.Item(cTalla.Name, e.RowIndex).Value
                f.Color = Tabla.Item(cColor.Name, e.RowIndex).Value
                f.NLote = Tabla.Item(cNLote.Name, e.RowIndex).Value

                f.NAlmacen = datos(0)
                f.NPasillo = datos(1)
                f.Hilera = datos(2)
                f.Altura = datos(3)

                f.Owner = Me
                f.ShowDialog()
            ElseIf e.ColumnIndex = cCantidad.Index Then
                ' The typed quantity is applied only when the dialog closes with DialogResult.OK.
                Dim f As New dlgCantidadTermAlm
                f.Owner = Me
                If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    ' The previous values are kept as Object so they can be written back
                    ' unchanged, whatever type the cells held.
                    Dim CantidadAnterior As Object = Tabla.Item(cCantidad.Name, e.RowIndex).Value
                    Dim ConfirmadoAnterior As Object = Tabla.Item(cConfirmado.Name, e.RowIndex).Value
                    ' The line is marked confirmed before validation, so the quantity is saved as
                    ' a confirmed count. If nothing is saved, the line shows its values again.
                    Tabla.Item(cConfirmado.Name, e.RowIndex).Value = True
                    Tabla.Item(cCantidad.Name, e.RowIndex).Value = f.Cantidad
                    If Not ValidacionLinea(e.RowIndex) Then
                        Tabla.Item(cCantidad.Name, e.RowIndex).Value = CantidadAnterior
                        Tabla.Item(cConfirmado.Name, e.RowIndex).Value = ConfirmadoAnterior
                    End If
                End If
            End If
        End If
    End Sub

    Private Sub Tabla_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellEndEdit
        ' While bloqueovalidacion is set, edits to the grid are not saved.
        If bloqueovalidacion Then Exit Sub
        ' Ticking or unticking the confirmed box saves the line with its current quantity.
        If e.ColumnIndex = cConfirmado.Index Then
            Call ValidacionLinea(e.RowIndex)
        End If
    End Sub

    ''' <summary>
    ''' Saves one grid line to the inventory and then recalculates its stock. It returns False only
    ''' when the user declines the picking warning, and nothing has been stored at that point. Both
    ''' callers rely on this return value.
    ''' </summary>
    Private Function ValidacionLinea(ByVal NLinea As Integer) As Boolean
        Dim datos() As String = Tabla.Item(cUbicacion.Name, NLinea).Value.ToString.Split("-")
        ' Aisle, row and height are converted implicitly to Integer, while the warehouse stays
        ' text, matching what the inventory calls expect.
        Dim NAlmacen As String = datos(0), NPasillo As Integer = datos(1), Hilera As Integer = datos(2), Altura As Integer = datos(3)

        ' PreparacionesEnCurso is the quantity of this article currently in picking at this
        ' location. If the user accepts, it is added to the counted quantity before saving.
        ' Answering No returns False before anything is saved.
        Dim PreparacionesEnCurso As Decimal = Inventario.ComprobarPreparacionesEnCurso(Tabla.Item(cNArticulo.Name, NLinea).Value, Tabla.Item(cTalla.Name, NLinea).Value, Tabla.Item(cColor.Name, NLinea).Value, NAlmacen, NPasillo, Hilera, Altura)
        If PreparacionesEnCurso <> 0 Then
            If MsgBox("Atención: Este artículo se encuentra en preparación. Se va a sumar la cantidad en preparación al recuento de la ubicación actual. ¿Está seguro que desea continuar?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Return False
            End If
        End If


        ' The stored count is the cell quantity plus the quantity in picking. For example, a typed
        ' 10 with 3 in picking saves 13.
        Call Inventario.ActualizarCantidadRecuento(Tabla.Item(cNArticulo.Name, NLinea).Value, _
                                                   Tabla.Item(cUbicacion.Name, NLinea).Value, _
                                                   Tabla.Item(cTalla.Name, NLinea).Value, Tabla.Item(cColor.Name, NLinea).Value, _
                                                   Tabla.Item(cNLote.Name, NLinea).Value, Tabla.Item(cMedida.Name, NLinea).Value, _
                                                    CDec(TextoNumerico(Tabla.Item(cCantidad.Name, NLinea).Value, "0", -1, False)) + PreparacionesEnCurso, Tabla.Item(cConfirmado.Name, NLinea).Value)

        ' A confirmed line turns light green, and a line whose value is exactly False turns white.
        If Tabla.Item(cConfirmado.Name, NLinea).Value Then Tabla.Rows(NLinea).DefaultCellStyle.BackColor = Color.LightGreen Else If Tabla.Item(cConfirmado.Name, NLinea).Value = False Then Tabla.Rows(NLinea).DefaultCellStyle.BackColor = Color.White

        ' The article data is loaded only to read CantidadMedida, which converts stock into the
        ' line's unit. For example, a stock of 24 with CantidadMedida 12 shows as 2.
        Dim f As New clsDatosArticulo
        f.CargarDatosDesdeColumna(Tabla.Item(cNArticulo.Name, NLinea).Value, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Tabla.Item(cTalla.Name, NLinea).Value, Tabla.Item(cColor.Name, NLinea).Value, Tabla.Item(cMedida.Name, NLinea).Value, "", "", "", "", False, "", "")
        Tabla.Item(cStockActual.Name, NLinea).Value = clsDatosArticulo.StockArticulo(Tabla.Item(cNArticulo.Name, NLinea).Value, Tabla.Item(cTalla.Name, NLinea).Value, Tabla.Item(cColor.Name, NLinea).Value, NAlmacen, NPasillo, Hilera, Altura, Tabla.Item(cNLote.Name, NLinea).Value) / f.CantidadMedida

        ' On a confirmed line, the quantity is replaced with the recalculated stock, so the grid
        ' shows the figure that was saved.
        If Tabla.Item(cConfirmado.Index, NLinea).Value Then Tabla.Item(cCantidad.Name, NLinea).Value = Tabla.Item(cStockActual.Name, NLinea).Value

        ' The movements column is cleared because the count was just saved, and the background
        ' pass fills it again if newer movements appear.
        Tabla.Item(cMovimientos.Name, NLinea).Value = ""
        Return True
    End Function

    Private Sub bw_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bw.DoWork
        ' The work is marshalled back to the UI thread because it reads and writes grid cells, so
        ' the whole routine runs there.
        If Me.InvokeRequired Then
            Me.Invoke(New System.ComponentModel.DoWorkEventHandler(AddressOf bw_DoWork), sender, e)
            Exit Sub
        End If
        Dim dt As New DataTable

        ' This pass covers movements made after confirmation. For each line, the first matching
        ' record sets the stock to the counted quantity plus Mov, and Mov is shown in its own
        ' column. For example, a count of 10 with Mov -2 gives a stock of 8. Lines with no match
        ' get an empty movements column and keep their stock.
        dt = Inventario.ComprobarMovimientosDespuesConfirmacion

        For Each l As DataGridViewRow In Tabla.Rows
            If CStr(l.Cells(cMovimientos.Name).Value) <> "" Then l.Cells(cMovimientos.Name).Value = ""
            For Each r As DataRow In dt.Rows
                If r.Item("NArticulo") = l.Cells(cNArticulo.Name).Value And r.Item("Talla") = l.Cells(cTalla.Name).Value _
                And r.Item("Color") = l.Cells(cColor.Name).Value And r.Item("NLote") = l.Cells(cNLote.Name).Value _
                And r.Item("Ubicacion") = l.Cells(cUbicacion.Name).Value Then
                    l.Cells(cStockActual.Name).Value = CDec(TextoNumerico(l.Cells(cCantidad.Name).Value, "0", -1, False)) + r.Item("Mov")
                    l.Cells(cMovimientos.Name).Value = r.Item("Mov")
                    Exit For
                End If
            Next
        Next

        ' This pass copies the quantity in picking from the first matching record onto the line.
        ' The fields are passed through ExtraeCampo before they are compared. Lines with no match
        ' keep whatever picking value they already had.
        dt = Inventario.ComprobarPreparacionesEnCurso()

        For Each l As DataGridViewRow In Tabla.Rows
            For Each r As DataRow In dt.Rows
                If ExtraeCampo(r.Item("NArticulo"), "", "dd/MM/yy") = l.Cells(cNArticulo.Name).Value And ExtraeCampo(r.Item("Talla"), "", "dd/MM/yy") = l.Cells(cTalla.Name).Value _
                And ExtraeCampo(r.Item("Color"), "", "dd/MM/yy") = l.Cells(cColor.Name).Value And ExtraeCampo(r.Item("NLote"), "", "dd/MM/yy") = l.Cells(cNLote.Name).Value _
                And ExtraeCampo(r.Item("Ubicacion"), "", "dd/MM/yy") = l.Cells(cUbicacion.Name).Value Then
                    l.Cells(cCantidadPreparacion.Name).Value = r.Item("Cant")
                    Exit For
                End If
            Next
        Next

    End Sub

    ''' <summary>
    ''' Each selected line is deleted by article, size, colour, lot and its split location. The grid
    ''' is reloaded once, after all deletions.
    ''' </summary>
    Private Sub btnEliminarRegistro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarRegistro.Click
        If MsgBox("¿Desea eliminar los registros seleccionados?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            Dim datosubicacion() As String
            For Each fila As DataGridViewRow In Tabla.SelectedRows
                datosubicacion = fila.Cells(cUbicacion.Name).Value.ToString.Split("-")
                Inventario.EliminarRegistroArticuloUbicacion(fila.Cells(cNArticulo.Name).Value, fila.Cells(cTalla.Name).Value _
                                                             , fila.Cells(cColor.Name).Value, datosubicacion(0), datosubicacion(1), datosubicacion(2), datosubicacion(3), fila.Cells(cNLote.Name).Value)
            Next
            Call CargarTabla()
        End If
    End Sub

    Private Sub btnEliminarPtesConfirmar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarPtesConfirmar.Click
        If MsgBox("¿Desea eliminar los registros pendientes de confirmar?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
            Dim datosubicacion() As String
            For Each fila As DataGridViewRow In Tabla.Rows
                ' Only lines whose confirmed cell equals False are removed. Confirmed lines stay.
                If fila.Cells(cConfirmado.Name).Value = False Then
                    datosubicacion = fila.Cells(cUbicacion.Name).Value.ToString.Split("-")
                    Inventario.EliminarRegistroArticuloUbicacion(fila.Cells(cNArticulo.Name).Value, fila.Cells(cTalla.Name).Value _
                                                             , fila.Cells(cColor.Name).Value, datosubicacion(0), datosubicacion(1), datosubicacion(2), datosubicacion(3), fila.Cells(cNLote.Name).Value)
                End If
            Next
            Call CargarTabla()
        End If
    End Sub

    ''' <summary>
    ''' A single condition row carries the inventory number for the report header.
    ''' </summary>
    Private Sub btnImprimirInventario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirInventario.Click
        Dim dts As New DataSetImp
        dts.CondicionesListado.AddCondicionesListadoRow(Inventario.NInventario, "", "", "", "")

        ' An open inventory prints the opening stock with no prices. A finished inventory prints
        ' the current stock with price and amount, using the valued report further down.
        If Inventario.Finalizado = False Then
            For Each l As DataGridViewRow In Tabla.Rows
                dts.Stock.AddStockRow(l.Cells(cNArticulo.Name).Value, l.Cells(cReferencia.Name).Value, l.Cells(cArticulo.Name).Value _
                                , l.Cells(cColor.Name).Value, l.Cells(cTalla.Name).Value, "", "", CDec(TextoNumerico(l.Cells(cStockApertura.Name).Value, "0", -1, False)), "", "", _
                                "", "", "", 0, "", l.Cells(cMedida.Name).Value, l.Cells(cUbicacion.Name).Value)
            Next
        Else
            For Each l As DataGridViewRow In Tabla.Rows
                dts.Stock.AddStockRow(l.Cells(cNArticulo.Name).Value, l.Cells(cReferencia.Name).Value, l.Cells(cArticulo.Name).Value _
                                      , l.Cells(cColor.Name).Value, l.Cells(cTalla.Name).Value, "", "", CDec(TextoNumerico(l.Cells(cStockActual.Name).Value, "0", -1, False)), "", "", _
                                      "", l.Cells(cPrecio.Name).Value, "", CDec(TextoNumerico(l.Cells(cImporte.Name).Value, "0", -1, False)), "", l.Cells(cMedida.Name).Value, l.Cells(cUbicacion.Name).Value)
            Next
        End If

        Dim f As New dlgImprimir
        f.Owner = Me

        ' The report is attached to the dialog's viewer and shown modally. It is then detached
        ' before being disposed, so the viewer never holds a disposed report.
        If Inventario.Finalizado = False Then
            Dim r As New Inventario
            r.SetDataSource(dts)
            f.Impresora.ReportSource = r
            f.Impresora.Refresh()
            f.ShowDialog()
            f.Impresora.ReportSource = Nothing
            r.Dispose()
        Else
            Dim r As New InventarioValorado
            r.SetDataSource(dts)
            f.Impresora.ReportSource = r
            f.Impresora.Refresh()
            f.ShowDialog()
            f.Impresora.ReportSource = Nothing
            r.Dispose()
        End If
        f.Dispose()
    End Sub

    ''' <summary>
    ''' Shows the InventarioCantidades report with the same attach, show, detach and dispose order
    ''' as the inventory print.
    ''' </summary>
    Private Sub btnImprimirCodigosBarras_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirCodigosBarras.Click
        Dim f As New dlgImprimir
        f.Owner = Me
        Dim r As New InventarioCantidades
        f.Impresora.ReportSource = r
        f.Impresora.Refresh()
        f.ShowDialog()
        f.Impresora.ReportSource = Nothing
        r.Dispose()
        f.Dispose()

    End Sub
End Class
