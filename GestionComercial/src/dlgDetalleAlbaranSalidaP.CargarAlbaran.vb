' Loads the stored record whose NAlbaran matches the form's NAlbaran value into this dialog. It
' covers the header, the due-date rows, the detail lines with their stock locations, and the VAT
' breakdown. CargarAlbaran runs five queries through ConsultaSQL and reuses DatosCabecera for the
' header, due-date and VAT results, reading Tables(0) after each call. The stock-location query
' runs before the detail loop, because each line picks its own locations out of that one table.
' TablaCargada is False while the lines are added and becomes True only after CalcularImporte and
' CalcularTotal have run; if the header query returns no rows, nothing after it runs.
Partial Public Class dlgDetalleAlbaranSalidaP
    Inherits System.Windows.Forms.Form


#Region "Formulario"

#Region " Cargar Datos"
    ''' <summary>
    ''' Fills every section of the dialog from the database in a fixed order: header fields, due
    ''' dates and their total, detail lines with locations and validation, VAT rows, and finally the
    ''' recomputed amounts.
    ''' </summary>
    Private Sub CargarAlbaran()

        'Cargar los datos de la tabla AlbaranesSalidaP correspondientes al NAlbaran que se pasa como parámetro


        'Realizamos la consulta a la tabla AlbaranesSalidaP filtrando por el NAlbaran que se pasa como parámetro
        Dim DatosCabecera As New DataSet

        ' Holds the detail lines in a DataSet of their own, so the later VAT query into
        ' DatosCabecera does not affect them.
        Dim Datos2 As New DataSet

        Dim DTUbicacionesStock As New DataTable

        Dim linea As DataRow
        Dim filaNueva As Integer

        ' Single quotes are doubled so the value can sit inside the quoted literals of every query
        ' below; for example A'1 becomes A''1.
        Dim NAlbaranSQL As String = Replace(NAlbaran, "'", "''")

        ' Empties the line grid before the header query, so it is empty even if no header row is
        ' found.
        dgConceptos.Rows.Clear()

        ' Operarios is read from the BasePrincipal database by its database..table name.
        ' Proveedores is an INNER JOIN, so a note whose supplier row is missing returns no rows
        ' and the whole load is skipped. The other lookups are LEFT joins, so a missing lookup
        ' only leaves that name column null.
        ConsultaSQL("SELECT Proveedores.Nombre AS Proveedor, " & BasePrincipal & "..Operarios.Nombre As Operario, TiposIVA.Nombre AS NombreIVA,FormasPago.Descripcion AS FormaPago, FormasPago.CPago, TiposRetencion.Nombre AS NombreRetencion , AlbaranesSalidaP.* FROM AlbaranesSalidaP INNER JOIN Proveedores ON AlbaranesSalidaP.NProveedor = Proveedores.NProveedor LEFT OUTER JOIN  " & BasePrincipal & "..Operarios ON AlbaranesSalidaP.NOperario= " & BasePrincipal & "..Operarios.NOperario  LEFT OUTER JOIN  TiposRetencion ON AlbaranesSalidaP.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN FormasPago ON AlbaranesSalidaP.CPago = FormasPago.CPago LEFT OUTER JOIN TiposIVA ON AlbaranesSalidaP.TipoIVA = TiposIVA.NIVA  WHERE AlbaranesSalidaP.NAlbaran='" & NAlbaranSQL & "'", DatosCabecera)
        ' Every step after this one, including the due dates, lines and VAT rows, depends on this
        ' header row existing.
        If DatosCabecera.Tables(0).Rows.Count > 0 Then
            ' The first character of NAlbaran is shown as the series, and lbCodigo takes
            ' characters 2 to 8; for "A0000123" that gives series "A" and code "0000123".
            cbSerie.Text = Mid(ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("NAlbaran")), 1, 1)

            dtFecha.Value = ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("Fecha"), Now)
            lbCodigo.Text = Mid(ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("NAlbaran")), 2, 7)
            txtNPedidoCliente.Text = ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("AlbaranProveedor"))
            txtNProveedor.Text = ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("NProveedor"))
            lblNombre.Text = ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("Proveedor"))

            txtObservaciones.Text = ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("Observaciones"))
            chValorado.Checked = ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("Valorado"), True)

            ' Reduces the stored Archivado value to a plain True or False.
            Archivado = IIf(ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("Archivado"), False) = True, True, False)

            chDescuento.Checked = ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("Descuento"), False)
            cbTipoIVA.Text = ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("NombreIVA"), "<NINGUNO>")
            chIvaXLinea.Checked = ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("IvaXLinea"), False)
            ' Keeps the per-line VAT flag in IvaXLineaCompras as well as in the checkbox, so code
            ' reading either one sees the stored value.
            IvaXLineaCompras = ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("IvaXLinea"), False)


            cbTipoRetencion.Text = ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("NombreRetencion"), "<NINGUNO>")
            ' Importe is kept in a field rather than shown; CalcularImporte runs again at the end
            ' of the load.
            Importe = ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("Importe"), 0)
            txtDtoPPago.Text = ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("DtoPPago"), 0)
            lbBase.Text = Format(ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("BaseImponible"), 0), "0.00")
            lbImporteIVA.Text = Format(ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("ImporteIVA"), 0), "0.00")
            lbTotal.Text = Format(ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("Total"), 0), "0.00")

            lbNFPago.Text = ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("CPago"), "")
            lbFPago.Text = ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("FormaPago"), "")
            ' FPago is used directly as the position in cbFormaPago, so the stored number must be
            ' a valid index into that list.
            cbFormaPago.SelectedIndex = ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("FPago"), 0)

            lbImporteRetencion.Text = Format(ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("ImporteRetencion"), 0), "0.00")
            lbImporteRecargo.Text = Format(ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("ImporteRecargo"), 0), "0.00")

            ' The order section is shown only when both NOrden is non-empty and NProceso is
            ' non-zero. And is used rather than AndAlso, so both fields are always read.
            If ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("NOrden"), "") <> "" And ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("NProceso"), 0) <> 0 Then
                'Mostrar Orden
                cOrigen.Items.Add("Semielab.")
                ' When the record has an order, "Semielab." is added to the cOrigen choices and
                ' the order box is made visible.
                Me.gbDatosOrden.Visible = True

                NOrden = ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("NOrden"), "")
                NProceso = ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("NProceso"), "")

                ' Builds an order object from NOrden only to display its description, while the
                ' process name is looked up separately from NProceso.
                Dim Orden As New clsOrdenProduccion(Me.NOrden)
                lbOrden.Tag = NOrden
                lbOrden.Text = Orden.Descripcion
                lbProceso.Tag = Me.NProceso
                lbProceso.Text = CargarNombreProcesoOrden(NProceso)

            End If

            ' A null Estado is treated as PENDIENTE; any text outside the four cases leaves
            ' lbEstado as it was.
            Select Case ExtraeCampo(DatosCabecera.Tables(0).Rows(0)("Estado"), "PENDIENTE")

                Case Is = "PENDIENTE"
                    lbEstado.Text = "PENDIENTE"
                    lbEstado.BackColor = Color.FromArgb(&HF7, &H89, &H86)

                Case Is = "SERVIDO PARC"
                    lbEstado.Text = "SERVIDO PARC"
                    lbEstado.BackColor = Color.FromArgb(&HFC, &HFA, &H94)

                Case Is = "SERVIDO"
                    lbEstado.Text = "SERVIDO"
                    lbEstado.BackColor = Color.FromArgb(&HB0, &HFF, &HB8)

                Case Is = "ARCHIVADO"
                    lbEstado.Text = "ARCHIVADO"
                    lbEstado.BackColor = Color.FromArgb(&H94, &HB8, &HFA)

            End Select

            'Buscamos los datos de la tabla VencimientosAlbaranesSalidaP correspondientes al NAlbaran que se pasa como parámetro

            ConsultaSQL("SELECT Numero,Fecha,Total,CASE Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' END as Clase FROM VencimientosAlbaranesSalidaP WHERE NAlbaran='" & NAlbaranSQL & "' ORDER BY Numero", DatosCabecera)
            ' Clears the due-date grid here, at the point where DatosCabecera now holds the
            ' due-date rows rather than the header.
            dgVencimientos.Rows.Clear()

            ' Relies on ConsultaSQL putting the latest result at Tables(0) of the reused DataSet.
            For Each linea In DatosCabecera.Tables(0).Rows
                filaNueva = dgVencimientos.Rows.Add()
                dgVencimientos.Rows(filaNueva).Cells(cNumero.Name).Value = ExtraeCampo(linea("Numero"))
                ' A null due date shows as an empty cell instead of a formatted date; other dates
                ' use day/month/year.
                dgVencimientos.Rows(filaNueva).Cells(cFecha.Name).Value = IIf(IsDBNull(linea("Fecha")), "", Format(ExtraeCampo(linea("Fecha")), "dd/MM/yyyy"))
                dgVencimientos.Rows(filaNueva).Cells(cTotal.Name).Value = ExtraeCampo(linea("Total"))
                dgVencimientos.Rows(filaNueva).Cells(cClase.Name).Value = ExtraeCampo(linea("Clase"))
            Next

            ' Totals the due dates only after every due-date row is in the grid.
            TotalVencimientos()

            'Buscamos los datos de la tabla DetalleAlbaranSalidaP correspondientes al NAlbaran que se pasa como parámetro

            ConsultaSQL("SELECT DetalleAlbaranSalidaP.*,TiposIva.Nombre as NomIva,Articulos.Referencia,Articulos.Referencia2  " & _
                        "FROM Articulos LEFT OUTER JOIN  Tallas ON Articulos.NGrupoTallas = Tallas.NGrupoTallas RIGHT OUTER JOIN  DetalleAlbaranSalidaP ON Articulos.NArticulo = DetalleAlbaranSalidaP.NArticulo AND Tallas.Talla = DetalleAlbaranSalidaP.Talla   LEFT OUTER JOIN TiposIva ON DetalleAlbaranSalidaP.TipoIva=TiposIva.NIva" & _
                        " WHERE NAlbaran='" & NAlbaranSQL & "' ORDER BY NConcepto, Articulos.NArticulo ,Tallas.Orden", Datos2)

            ' Loads every stock location for the note in one query, ordered by NConcepto and then
            ' Indice; each detail line filters its own locations out of this table below.
            ConsultaSQL("SELECT DetalleAlbaranSalidaPUbicaciones.*,Almacenes.Nombre as NomAlmacen, Alturas.BloqueoEntradas as Bloqueo FROM DetalleAlbaranSalidaPUbicaciones" & _
                        " LEFT OUTER JOIN Almacenes ON DetalleAlbaranSalidaPUbicaciones.NAlmacen = Almacenes.NAlmacen " & _
                        " LEFT OUTER JOIN Alturas ON DetalleAlbaranSalidaPUbicaciones.NAlmacen=Alturas.NAlmacen AND DetalleAlbaranSalidaPUbicaciones.NPasillo=Alturas.NPasillo AND DetalleAlbaranSalidaPUbicaciones.Hilera=Alturas.Hilera AND DetalleAlbaranSalidaPUbicaciones.Altura=Alturas.Altura" & _
                        " WHERE DetalleAlbaranSalidaPUbicaciones.NAlbaran='" & NAlbaranSQL & "' ORDER BY DetalleAlbaranSalidaPUbicaciones.NConcepto,DetalleAlbaranSalidaPUbicaciones.Indice", DTUbicacionesStock)

            ' Stays False while detail rows are added and validated, and is set True only after
            ' the totals at the end.
            TablaCargada = False
            For Each linea In Datos2.Tables(0).Rows
                filaNueva = dgConceptos.Rows.Add()
                ' The row Tag holds NArticulo. For origin 2 it is padded to four digits with
                ' zeros, so "7" becomes "0007"; other origins keep the raw value, and a null
                ' origin counts as 1.
                dgConceptos.Rows(filaNueva).Tag = IIf(ExtraeCampo(linea("Origen"), 1) = 2, CStr(ExtraeCampo(linea("NArticulo"), "")).PadLeft(4, "0"c), ExtraeCampo(linea("NArticulo")))

                ' Origin 2 shows as raw material, origin 3 as semi-finished, and anything else,
                ' including a null origin, as an article.
                Select Case ExtraeCampo(linea("Origen"), 1)
                    Case Is = 2
                        dgConceptos.Rows(filaNueva).Cells(cOrigen.Name).Value = "Mat. Prima"
                    Case Is = 3
                        dgConceptos.Rows(filaNueva).Cells(cOrigen.Name).Value = "Semielab."
                    Case Else
                        dgConceptos.Rows(filaNueva).Cells(cOrigen.Name).Value = "Artículo"
                End Select

                ' Quantities are stored as strings, and a null quantity becomes an empty cell
                ' rather than zero.
                dgConceptos.Rows(filaNueva).Cells(cCantidad.Name).Value = CStr(ExtraeCampo(linea("Cantidad"), ""))
                dgConceptos.Rows(filaNueva).Cells(cCantidadServida.Name).Value = CStr(ExtraeCampo(linea("CantidadServida"), ""))

                dgConceptos.Rows(filaNueva).Cells(cNPedido.Name).Value = ExtraeCampo(linea("NPedido"))
                dgConceptos.Rows(filaNueva).Cells(cReferencia.Name).Value = ExtraeCampo(linea("Referencia"))
                dgConceptos.Rows(filaNueva).Cells(cCodBarras.Name).Value = ExtraeCampo(linea("CodBarras"))
                dgConceptos.Rows(filaNueva).Cells(cCodBarras2.Name).Value = ExtraeCampo(linea("CodBarras2"))
                dgConceptos.Rows(filaNueva).Cells(cReferenciaCliente.Name).Value = ExtraeCampo(linea("ReferenciaCliente"))
                dgConceptos.Rows(filaNueva).Cells(cCodBarrasCliente.Name).Value = ExtraeCampo(linea("CodBarrasCliente"))
                dgConceptos.Rows(filaNueva).Cells(cReferenciaProveedor.Name).Value = ExtraeCampo(linea("ReferenciaProveedor"))
                dgConceptos.Rows(filaNueva).Cells(cCodBarrasProveedor.Name).Value = ExtraeCampo(linea("CodBarrasProveedor"))
                dgConceptos.Rows(filaNueva).Cells(CMedida.Name).Value = ExtraeCampo(linea("NMedida"))
                ' A null measure quantity defaults to 1, the same default used for the location
                ' entries below.
                dgConceptos.Rows(filaNueva).Cells(cCantidadMedida.Name).Value = CStr(ExtraeCampo(linea("CantidadMedida"), 1))

                dgConceptos.Rows(filaNueva).Cells(cNLote.Name).Value = ExtraeCampo(linea("NLote"))
                dgConceptos.Rows(filaNueva).Cells(cArticulo.Name).Value = ExtraeCampo(linea("Concepto"))
                dgConceptos.Rows(filaNueva).Cells(cColor.Name).Value = ExtraeCampo(linea("Color"))


                dgConceptos.Rows(filaNueva).Cells(cTalla.Name).Value = ExtraeCampo(linea("Talla"))

                ' Price, discount and amount use the purchase decimal format; a null value leaves
                ' the cell empty rather than showing zero.
                dgConceptos.Rows(filaNueva).Cells(cPrecio.Name).Value = IIf(IsDBNull(linea("Precio")), "", Format(ExtraeCampo(linea("Precio")), Aplicacion.Decimales.DecimCompra))
                dgConceptos.Rows(filaNueva).Cells(cDto.Name).Value = IIf(IsDBNull(linea("Dto")), "", Format(ExtraeCampo(linea("Dto")), Aplicacion.Decimales.DecimCompra))
                dgConceptos.Rows(filaNueva).Cells(cImporte.Name).Value = IIf(IsDBNull(linea("Importe")), "", Format(ExtraeCampo(linea("Importe")), Aplicacion.Decimales.DecimCompra))

                ' A line with no matching VAT type name falls back to the first choice in the
                ' cTipoIva column.
                If ExtraeCampo(linea("NomIva")) <> "" Then
                    dgConceptos.Rows(filaNueva).Cells(cTipoIva.Name).Value = ExtraeCampo(linea("NomIva"))
                Else
                    dgConceptos.Rows(filaNueva).Cells(cTipoIva.Name).Value = CStr(cTipoIva.Items(0))
                End If

                ' cbOrigenDefecto follows the lines as they load: a raw-material line moves it to
                ' 1 if it was 0 or unset, and an article line moves it back to 0. Semi-finished
                ' lines leave it alone, so the last raw-material or article line decides; lines
                ' Artículo then Mat. Prima end at 1.
                If dgConceptos.Rows(filaNueva).Cells(cOrigen.Name).Value = "Mat. Prima" And cbOrigenDefecto.SelectedIndex <= 0 Then
                    cbOrigenDefecto.SelectedIndex = 1
                ElseIf dgConceptos.Rows(filaNueva).Cells(cOrigen.Name).Value = "Artículo" And cbOrigenDefecto.SelectedIndex > 0 Then
                    cbOrigenDefecto.SelectedIndex = 0
                End If

                ' Origins 1 and 2 use stock locations, origin 3 uses saldo validation, and any
                ' other origin gets neither.
                Select Case ExtraeCampo(linea("Origen"), 1)
                    Case 1, 2 'Carga las ubicaciones de Stock

                        If DTUbicacionesStock.Rows.Count > 0 Then

                            ' Selects this line's locations by NConcepto, sorted by Indice. With a
                            ' null NConcepto the filter uses 0.
                            Dim dView As New DataView(DTUbicacionesStock, "NConcepto='" & ExtraeCampo(linea("NConcepto"), 0) & "'", "Indice", DataViewRowState.CurrentRows)
                            If dView.Count > 0 Then
                                Dim dt As DataTable = dView.ToTable
                                ' The array is sized from the filtered rows, with an upper bound
                                ' of Count - 1, so it holds exactly one entry per location.
                                Dim myUbicacionesStock(dt.Rows.Count - 1) As clsAlbaranSalidaP.strUbicacionStock

                                'Cargar la tabla de Ubicaciones Stock
                                Dim i As Integer = 0
                                Dim fila As DataRow
                                For Each fila In dt.Rows

                                    ' The line's article, size, colour and measure values are
                                    ' copied into every location entry, while the warehouse,
                                    ' position, quantity and block flag come from each location
                                    ' row.
                                    myUbicacionesStock(i).NArticulo = ExtraeCampo(linea("NArticulo"), "")
                                    myUbicacionesStock(i).Talla = ExtraeCampo(linea("Talla"), "")
                                    myUbicacionesStock(i).Color = ExtraeCampo(linea("Color"), "")
                                    myUbicacionesStock(i).NMedida = ExtraeCampo(linea("NMedida"), "")
                                    myUbicacionesStock(i).CantidadMedida = ExtraeCampo(linea("CantidadMedida"), 1)

                                    myUbicacionesStock(i).NAlmacen = ExtraeCampo(fila("NAlmacen"), "")
                                    myUbicacionesStock(i).NomAlmacen = ExtraeCampo(fila("NomAlmacen"), "")
                                    myUbicacionesStock(i).Pasillo = ExtraeCampo(fila("NPasillo"), 0)
                                    myUbicacionesStock(i).Hilera = ExtraeCampo(fila("Hilera"), 0)
                                    myUbicacionesStock(i).Altura = ExtraeCampo(fila("Altura"), 0)
                                    myUbicacionesStock(i).Cantidad = ExtraeCampo(fila("Cantidad"), 0)
                                    myUbicacionesStock(i).Bloqueo = ExtraeCampo(fila("Bloqueo"), False)

                                    i += 1
                                Next

                                ' The location array travels with the row in the Tag of its
                                ' cUbicacionesStock cell; lines with no locations get Nothing
                                ' there.
                                dgConceptos.Rows(filaNueva).Cells(cUbicacionesStock.Name).Tag = myUbicacionesStock
                            Else
                                dgConceptos.Rows(filaNueva).Cells(cUbicacionesStock.Name).Tag = Nothing
                            End If
                        Else
                            dgConceptos.Rows(filaNueva).Cells(cUbicacionesStock.Name).Tag = Nothing
                        End If

                        ' Runs after the Tag is set, so the location check sees this line's
                        ' locations.
                        Call ValidarCantidadUbicacionesFila(filaNueva)

                    Case 3  'Complejos
                        ' Semi-finished lines do not load locations and are checked against their
                        ' saldo instead.
                        Call ValidarCantidadSaldoFila(filaNueva)
                End Select




            Next

            'Buscamos los datos de la tabla IvaAlbaranSalidaP correspondientes al NAlbaran que se pasa como parámetro

            Call ConsultaSQL("SELECT IvaAlbaranSalidaP.*,TiposIva.Nombre as NomIva FROM IvaAlbaranSalidaP" &
                                " LEFT OUTER JOIN TiposIva ON IvaAlbaranSalidaP.TipoIva=TiposIva.NIva" &
                                " WHERE IvaAlbaranSalidaP.NAlbaran='" & NAlbaranSQL & "'", DatosCabecera)

            ' When the note has VAT rows, they are appended to lstIva in fixed column order: type,
            ' base, name, VAT, surcharge and total.
            If DatosCabecera.Tables(0).Rows.Count > 0 Then


                For Each linea In DatosCabecera.Tables(0).Rows
                    filaNueva = lstIva.Rows.Add()
                    ' Amount columns are converted to Double and shown with two decimals, and null
                    ' amounts count as 0.
                    lstIva.Rows(filaNueva).Cells(0).Value = CStr(ExtraeCampo(linea("TipoIva")))
                    lstIva.Rows(filaNueva).Cells(1).Value = CDbl(ExtraeCampo(linea("BaseImponible"), 0)).ToString("0.00")
                    lstIva.Rows(filaNueva).Cells(2).Value = CStr(ExtraeCampo(linea("NomIva")))
                    lstIva.Rows(filaNueva).Cells(3).Value = CDbl(ExtraeCampo(linea("CuotaIva"), 0)).ToString("0.00")
                    lstIva.Rows(filaNueva).Cells(4).Value = CDbl(ExtraeCampo(linea("CuotaRecargo"), 0)).ToString("0.00")
                    lstIva.Rows(filaNueva).Cells(5).Value = CDbl(ExtraeCampo(linea("Total"), 0)).ToString("0.00")

                Next
            End If

            'Refrescar los calculos de los importes
            CalcularImporte()
            ' Runs after CalcularImporte and after all lines and VAT rows are loaded; TablaCargada
            ' becomes True right after it.
            CalcularTotal()

            'Ha terminado de carga la tabla
            TablaCargada = True

        End If
    End Sub
#End Region

#End Region


End Class
