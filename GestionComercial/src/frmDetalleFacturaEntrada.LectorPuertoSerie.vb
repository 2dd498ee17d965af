' Turns text captured by a serial-port reader into concept rows of the dgConceptos grid on the
' incoming-invoice detail form, plus a few grid, combo and dialog handlers. A timer polls
' LectorPuertoSerie.DatosLeidos. When this form is the parent's active MDI child, the timer
' filters the text and parses it in the reading mode set in clsAplicacion.TipoLecturaCB: barcode,
' fixed positions or delimited fields. It looks the article up, filtered by the supplier in
' txtNProveedor, then adds a row or increases an existing one. Each changed row goes through
' ValidarDatosFila and then the totals are recalculated.
Partial Public Class frmDetalleFacturaEntrada
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Polls for reader data. The timer is stopped while a read is processed so the next tick
    ''' cannot start on the same buffer while rows are being added, and it is started again at the
    ''' end of the tick.
    ''' </summary>
    Private Sub TimerLectorPuertoSerie_Tick(sender As System.Object, e As System.EventArgs) Handles TimerLectorPuertoSerie.Tick
        ' While another MDI child is active, or none is, the buffered text is left in
        ' LectorPuertoSerie.DatosLeidos untouched until this form becomes active again.
        If Not ModuloComun.Principal.ActiveMdiChild Is Nothing Then
            If ModuloComun.Principal.ActiveMdiChild Is Me Then
                ' Paro el timer
                TimerLectorPuertoSerie.Stop()
                TimerLectorPuertoSerie.Enabled = False


                ' An empty buffer skips all parsing. After any mode runs, the buffer is cleared
                ' whether or not an article was found, so an unmatched read is discarded rather
                ' than retried on the next tick.
                If LectorPuertoSerie.DatosLeidos <> "" Then

                    ' Every mode parses this filtered text, not the raw buffer, so field positions
                    ' and separators in the configuration refer to the text after
                    ' ModuloComun.PermitirCaracteres has been applied with this character list.
                    Dim mDatosLeidos As String = ModuloComun.PermitirCaracteres(LectorPuertoSerie.DatosLeidos, "0123456789ABCDEFGHIJKLMNOPQRSTUVWXYZ/*-+,.;:_#@|?¿¡!%$", 1, -1)

                    ' A new clsAplicacion is created on each read, so the reading mode, positions
                    ' and separator come from its values at that moment.
                    Dim mApp As New clsAplicacion

                    ' Según el tipo de lectura configurada
                    Select Case mApp.TipoLecturaCB
                        ' Barcode mode looks for an identical match in the CodBarras column and,
                        ' if none is found, in CodBarras2. Every hit adds a new row with quantity
                        ' "1" and never merges with an existing row, so scanning the same code
                        ' twice gives two rows.
                        Case clsAplicacion.TipoLect.CódigoBarras


                            ' Comprobar Codigo Barras
                            Dim vDatosArticulo As New clsDatosArticulo
                            vDatosArticulo.CargarDatosDesdeColumna(mDatosLeidos, clsDatosArticulo.ColumnasDatos.CodBarras, clsDatosArticulo.TiposBusquedas.Identica, , , , , , Me.txtNProveedor.Text)
                            ' NArticulo stays 0 when the lookup finds no article. That sends
                            ' control to the second barcode column.
                            If vDatosArticulo.NArticulo <> 0 Then
                                ' Asignamos la medida de venta por defecto
                                vDatosArticulo.NMedida = vDatosArticulo.NMedidaVentaDefecto
                                vDatosArticulo.CantidadMedida = vDatosArticulo.CantidadMedidaVentaDefecto

                                ' NuevaFilaConceptos returns the index of the row it creates. All
                                ' later calls address that row through this index.
                                Dim vIndice As Integer = NuevaFilaConceptos()

                                ' Asigna datos a la fila de conceptos
                                AsignarDatosFilaConceptos(vIndice, vDatosArticulo, "1")

                                ' Valida datos de la fila
                                ValidarDatosFila(vIndice)


                                ' Recalcular Importes de los conceptos
                                CalcularImporte()

                                ' Recalcula los totales
                                CalcularTotal()
                            Else
                                ' Cod Barras 2
                                vDatosArticulo.CargarDatosDesdeColumna(mDatosLeidos, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.Identica, , , , , , Me.txtNProveedor.Text)
                                ' If the code is in neither barcode column, no row is added and
                                ' the read is dropped when the buffer is cleared.
                                If vDatosArticulo.NArticulo <> 0 Then
                                    ' Asignamos la medida de venta por defecto
                                    vDatosArticulo.NMedida = vDatosArticulo.NMedidaVentaDefecto
                                    vDatosArticulo.CantidadMedida = vDatosArticulo.CantidadMedidaVentaDefecto

                                    Dim vIndice As Integer = NuevaFilaConceptos()

                                    ' Asigna datos a la fila de conceptos
                                    AsignarDatosFilaConceptos(vIndice, vDatosArticulo, "1")

                                    ' Valida datos de la fila
                                    ValidarDatosFila(vIndice)


                                    ' Recalcular Importes de los conceptos
                                    CalcularImporte()

                                    ' Recalcula los totales
                                    CalcularTotal()
                                End If

                            End If

                        ' Fixed mode cuts reference, quantity and concept out of the read by
                        ' 1-based start and end positions. For example, with RefIniCB 1 and
                        ' RefFinCB 6, the read "ABC12300125" gives reference "ABC123".
                        Case clsAplicacion.TipoLect.Fija

                            Dim vReferencia = ""
                            Dim vCantidad As String = ""
                            Dim vImpCantidad As Double = 0
                            Dim vConcepto As String = ""

                            ' A field is extracted only when the read reaches its end position. A
                            ' shorter read leaves that field empty, and an empty reference then
                            ' finds no article.
                            If mDatosLeidos.Length >= mApp.RefFinCB Then
                                vReferencia = Mid(mDatosLeidos, mApp.RefIniCB, mApp.RefFinCB - mApp.RefIniCB + 1)
                            End If

                            ' Same length rule for the quantity. A missing quantity stays "" and
                            ' the parse below is skipped, leaving 0.
                            If mDatosLeidos.Length >= mApp.CantFinCB Then
                                vCantidad = Mid(mDatosLeidos, mApp.CantIniCB, mApp.CantFinCB - mApp.CantIniCB + 1)
                            End If

                            If mApp.CantDecCB < vCantidad.Length Then
                                ' The last CantDecCB characters become the decimals and the rest
                                ' the integer part, joined with a comma for TryParse. For example,
                                ' "00125" with CantDecCB 2 becomes "001,25", which is 1.25 where
                                ' the comma is the decimal separator. If the text has no more
                                ' characters than CantDecCB, or is not a number, the quantity stays 0.
                                Double.TryParse(Mid(vCantidad, 1, vCantidad.Length - mApp.CantDecCB) + "," + Strings.Right(vCantidad, mApp.CantDecCB), vImpCantidad)
                            End If


                            ' The concept is optional. When it is missing, only TextoConcepto is
                            ' appended to the article text.
                            If mDatosLeidos.Length >= mApp.ConcFinCB Then
                                vConcepto = Mid(mDatosLeidos, mApp.ConcIniCB, mApp.ConcFinCB - mApp.ConcIniCB + 1)
                            End If

                            ' Comprobar Existencia Referencia
                            Dim vDatosArticulo As New clsDatosArticulo
                            ' The reference is looked up as an identical match for the current
                            ' supplier. If it is not found, nothing is added.
                            vDatosArticulo.CargarDatosDesdeColumna(vReferencia, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.Identica, , , , , , Me.txtNProveedor.Text)
                            If vDatosArticulo.NArticulo <> 0 Then

                                ' Comprobar que no existe ya en el grid
                                Dim vExisteRef As Boolean = False
                                ' An article already in the grid is matched on reference, colour
                                ' and size together. The read quantity is added to that row
                                ' instead of creating a new one; for example, a row holding 2 plus
                                ' a read of 1.25 becomes 3.25.
                                For Each row As DataGridViewRow In dgConceptos.Rows
                                    If ExtraeCampo(row.Cells(Me.cReferencia.Name).Value) = vDatosArticulo.Referencia And ExtraeCampo(row.Cells(Me.cColor.Name).Value) = vDatosArticulo.Color And ExtraeCampo(row.Cells(Me.cTalla.Name).Value) = vDatosArticulo.Talla Then
                                        ' Sumar cantidades
                                        row.Cells(Me.cCantidad.Name).Value = CDbl(TextoNumerico(row.Cells(Me.cCantidad.Name).Value)) + vImpCantidad
                                        vExisteRef = True

                                        ValidarDatosFila(row.Index)

                                        ' Recalcula los totales
                                        CalcularTotal()

                                        ' Exit For means only the first matching row is increased,
                                        ' even if several rows share the same reference, colour
                                        ' and size.
                                        Exit For
                                    End If
                                Next

                                ' No matching row was found, so a new row is created with the
                                ' parsed quantity instead of the fixed "1" used in barcode mode.
                                If Not vExisteRef Then
                                    ' Asignamos la medida de venta por defecto
                                    vDatosArticulo.NMedida = vDatosArticulo.NMedidaVentaDefecto
                                    vDatosArticulo.CantidadMedida = vDatosArticulo.CantidadMedidaVentaDefecto

                                    Dim vIndice As Integer = NuevaFilaConceptos()
                                    AsignarDatosFilaConceptos(vIndice, vDatosArticulo, vImpCantidad)

                                    ' Valida datos de la fila
                                    ValidarDatosFila(vIndice)

                                    ' Añade al artículo el texto de concepto configurado y el concepto leído
                                    dgConceptos.Rows(vIndice).Cells(Me.cArticulo.Name).Value = dgConceptos.Rows(vIndice).Cells(Me.cArticulo.Name).Value & " " & mApp.TextoConcepto & vConcepto

                                    ' Recalcular Importes de los conceptos
                                    CalcularImporte()

                                    ' Recalcula los totales
                                    CalcularTotal()
                                End If
                            End If

                        ' Delimited mode splits the read on SeparadorCB and takes the reference
                        ' and quantity from 0-based piece indices. For example, with separator
                        ' ";", IndiceRefCB 0 and IndiceCantCB 1, the read "REF01;3" gives
                        ' reference "REF01" and quantity 3.
                        Case clsAplicacion.TipoLect.CodDelimitados
                            Dim vReferencia As String = ""
                            Dim vImpCantidad As Double = 0


                            ' A read without the separator is ignored in this mode.
                            If mDatosLeidos.Contains(mApp.SeparadorCB) Then
                                ' Length - 1 is the highest valid piece index. With two pieces,
                                ' both indices must be 0 or 1, otherwise the read is ignored.
                                If mDatosLeidos.Split(mApp.SeparadorCB).Length - 1 >= mApp.IndiceCantCB And mDatosLeidos.Split(mApp.SeparadorCB).Length - 1 >= mApp.IndiceRefCB Then
                                    vReferencia = mDatosLeidos.Split(mApp.SeparadorCB)(mApp.IndiceRefCB)
                                    ' The quantity piece goes through TextoNumerico before CDbl
                                    ' converts it to a number.
                                    vImpCantidad = CDbl(TextoNumerico(mDatosLeidos.Split(mApp.SeparadorCB)(mApp.IndiceCantCB)))

                                    ' Comprobar Existencia Referencia
                                    Dim vDatosArticulo As New clsDatosArticulo
                                    vDatosArticulo.CargarDatosDesdeColumna(vReferencia, clsDatosArticulo.ColumnasDatos.Referencia, clsDatosArticulo.TiposBusquedas.Identica, , , , , , Me.txtNProveedor.Text)
                                    If vDatosArticulo.NArticulo <> 0 Then


                                        ' Comprobar que no existe ya en el grid
                                        Dim vExisteRef As Boolean = False
                                        ' Same merge rule as fixed mode: reference, colour and
                                        ' size must all match for the quantity to be added to an
                                        ' existing row.
                                        For Each row As DataGridViewRow In dgConceptos.Rows
                                            If ExtraeCampo(row.Cells(Me.cReferencia.Name).Value) = vDatosArticulo.Referencia And ExtraeCampo(row.Cells(Me.cColor.Name).Value) = vDatosArticulo.Color And ExtraeCampo(row.Cells(Me.cTalla.Name).Value) = vDatosArticulo.Talla Then
                                                ' Sumar cantidades
                                                row.Cells(Me.cCantidad.Name).Value = CDbl(TextoNumerico(row.Cells(Me.cCantidad.Name).Value)) + vImpCantidad
                                                vExisteRef = True

                                                ValidarDatosFila(row.Index)

                                                ' Recalcula los totales
                                                CalcularTotal()

                                                Exit For
                                            End If
                                        Next

                                        ' A new row gets the default sale measure and the parsed
                                        ' quantity, but no concept text, unlike fixed mode.
                                        If Not vExisteRef Then
                                            ' Asignamos la medida de venta por defecto
                                            vDatosArticulo.NMedida = vDatosArticulo.NMedidaVentaDefecto
                                            vDatosArticulo.CantidadMedida = vDatosArticulo.CantidadMedidaVentaDefecto

                                            Dim vIndice As Integer = NuevaFilaConceptos()
                                            AsignarDatosFilaConceptos(vIndice, vDatosArticulo, vImpCantidad)

                                            ' Valida datos de la fila
                                            ValidarDatosFila(vIndice)

                                            ' Recalcular Importes de los conceptos
                                            CalcularImporte()

                                            ' Recalcula los totales
                                            CalcularTotal()

                                        End If
                                    End If

                                End If
                            End If

                    End Select


                    ' Reiniciar los datos leídos
                    ' -------------------------
                    LectorPuertoSerie.DatosLeidos = ""
                End If


                ' vuelvo a lanzar el timer
                TimerLectorPuertoSerie.Enabled = True
                ' Restarted on every tick that reaches this point, including ticks whose buffer
                ' was empty.
                TimerLectorPuertoSerie.Start()

            End If

        End If

    End Sub
    Private Sub dgConceptos_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgConceptos.CellDoubleClick

    End Sub

    ''' <summary>
    ''' Handling DataError and cancelling it keeps the grid's default error dialog from appearing
    ''' when a cell value cannot be shown or converted.
    ''' </summary>
    Private Sub dgConceptos_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgConceptos.DataError
        e.Cancel = True
    End Sub


    ''' <summary>
    ''' Opens the operation-types dialog modally with this form as owner. If the user confirms, the
    ''' combo is reloaded first so the code the dialog returns exists in its items before it is
    ''' selected.
    ''' </summary>
    Private Sub btnTiposOperaciones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTiposOperaciones.Click

        Dim frmDatos As New dlgTiposOperacion
        frmDatos.Origen = True

        frmDatos.Owner = Me

        frmDatos.ShowDialog()



        If frmDatos.Ok = True Then
            CargarComboTiposOperacion()
            Me.cbTipoOperacion.SelectedValue = frmDatos.Codigo
        End If

    End Sub


    Private Sub lstIva_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles lstIva.CellContentClick

    End Sub

    ''' <summary>
    ''' Keeps the IVA grid's text editing control in EditingControlTexto and attaches
    ''' editingControlNum_TextChanged, so typing in a cell is handled as it happens instead of only
    ''' when the edit ends.
    ''' </summary>
    Private Sub lstIva_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles lstIva.EditingControlShowing
        EditingControlTexto = CType(e.Control, DataGridViewTextBoxEditingControl)
        ' Add the event handler. 
        AddHandler EditingControlTexto.TextChanged, AddressOf editingControlNum_TextChanged
    End Sub

    ''' <summary>
    ''' Formats the retention amount label through FormatoTextBox and recalculates the invoice total
    ''' each time its text changes.
    ''' </summary>
    Private Sub lbImporteRetencion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbImporteRetencion.TextChanged
        FormatoTextBox(sender, 6)

        CalcularTotal()

    End Sub
    ''' <summary>
    ''' The Created check ignores selection changes raised while the form is still being built.
    ''' After that, the chosen origin is shown in every cOrigen cell that has no value; clearing the
    ''' selection (index -1) keeps the previous default.
    ''' </summary>
    Private Sub cbOrigenDefecto_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbOrigenDefecto.SelectedIndexChanged
        If Not Me.Created Then Exit Sub
        If Me.cbOrigenDefecto.SelectedIndex >= 0 Then
            Me.dgConceptos.Columns(Me.cOrigen.Name).DefaultCellStyle.NullValue = Me.cbOrigenDefecto.Text
        End If

    End Sub

End Class
