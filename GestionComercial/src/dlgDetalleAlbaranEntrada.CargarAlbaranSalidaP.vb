' Builds a new incoming delivery note in this dialog from one or more delivery notes previously
' sent to a supplier, and shapes the grid columns to the enabled modules. CargarAlbaranSalidaP
' quotes the note numbers held in AlbsSalidaP into a SQL list and reads a header row to fill the
' supplier, tax, payment and amount controls. For each note in the list it then adds a title row,
' one grid row per line still awaiting receipt, and a blank separator row. It finishes by
' recalculating totals and leaving the form unlocked as a new note. ConfiguracionVersionModulos
' hides or relabels columns from module flags.
Partial Public Class dlgDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form


    Private Sub CargarAlbaranSalidaP()
        Dim Consulta As String, i As Integer
        Dim DsAlbaranes As New DataSet, DsLineas As New DataSet, CantidadRecibida As Double
        Dim dr As DataRow, CantidadEnviada As Double, recibido As Boolean, FilaU As Integer

        ' Collects the first NAlbsSalidaP note numbers as single-quoted, comma-separated SQL
        ' literals with embedded quotes doubled, e.g. A0000001 and A0000002 give
        ' 'A0000001','A0000002',.
        Dim ListaAlbaranes As String = ""

        For i = 0 To NAlbsSalidaP - 1
            ListaAlbaranes = ListaAlbaranes & "'" & Replace(AlbsSalidaP(i), "'", "''") & "',"
        Next
        ' Drops the trailing comma. This needs NAlbsSalidaP to be at least 1: with zero notes the
        ' string is empty, Length - 1 is -1, and Mid rejects a negative length.
        ListaAlbaranes = Mid(ListaAlbaranes, 1, ListaAlbaranes.Length - 1)

        If AlbsSalidaP.Length = 1 Then
            recibido = True
        End If
        ' The grid is emptied first so that loading again does not stack rows on top of earlier
        ' ones.
        dgConceptos.Rows.Clear()

        ' The supplier is an inner join, so a note without a matching supplier returns no header
        ' row. Operators come from the main database through the ModuloComun.BasePrincipal prefix.
        ' Retention, payment and IVA are left joins, so unknown codes give null names instead of
        ' dropping the row.
        Consulta = "SELECT Proveedores.Nombre AS Proveedor, " & ModuloComun.BasePrincipal & "..Operarios.Nombre As Operario, " & _
            "TiposIVA.Nombre AS NombreIVA,FormasPago.Descripcion AS FormaPago, FormasPago.CPago, " & _
            "TiposRetencion.Nombre AS NombreRetencion , AlbaranesSalidaP.* " & _
            "FROM AlbaranesSalidaP INNER JOIN " & _
            "Proveedores ON AlbaranesSalidaP.NProveedor = Proveedores.NProveedor " & _
            "LEFT OUTER JOIN  " & ModuloComun.BasePrincipal & "..Operarios ON AlbaranesSalidaP.NOperario= " & ModuloComun.BasePrincipal & "..Operarios.NOperario  " & _
            "LEFT OUTER JOIN TiposRetencion ON AlbaranesSalidaP.TipoRetencion = TiposRetencion.NRetencion " & _
            "LEFT OUTER JOIN FormasPago ON AlbaranesSalidaP.CPago = FormasPago.CPago " & _
            "LEFT OUTER JOIN TiposIVA ON AlbaranesSalidaP.TipoIVA = TiposIVA.NIVA " & _
            "  WHERE NAlbaran IN ('" & _
            Replace(AlbsSalidaP(AlbsSalidaP.Length - 2), "'", "''") & "') ORDER BY Fecha,NAlbaran"

        ConsultaSQL(Consulta, DsAlbaranes)

        ' With no header row, the grid stays empty and TablaCargada is not set, but the form is
        ' still enabled and numbered below.
        If DsAlbaranes.Tables(0).Rows.Count > 0 Then
            ' The note number is split into a one-character series and a seven-character code,
            ' e.g. "A0000123" gives series "A" and code "0000123".
            cbSerie.Text = Mid(ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("NAlbaran")), 1, 1)
            lbCodigo.Text = Mid(ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("NAlbaran")), 2, 7)

            txtNProveedor.Text = ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("NProveedor"))
            lblNombre.Text = ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("Proveedor"))
            chIvaXLinea.Checked = ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("IvaXLinea"), False)
            IvaXLineaCompras = ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("IvaXLinea"), False)
            txtObservaciones.Text = ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("Observaciones"))
            chValorado.Checked = ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("Valorado"), True)
            ' Archivado becomes True only when the stored value reads True; a null field defaults
            ' to False.
            Archivado = IIf(ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("Archivado"), False) = True, True, False)
            chDescuento.Checked = ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("Descuento"), False)
            ' Missing IVA or retention names, including those left null by the outer joins, show
            ' as "<NINGUNO>".
            cbTipoIVA.Text = ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("NombreIVA"), "<NINGUNO>")
            cbTipoRetencion.Text = ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("NombreRetencion"), "<NINGUNO>")
            Importe = ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("Importe"), 0)
            txtDtoPPago.Text = ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("DtoPPago"), 0)
            lbBase.Text = Format(ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("BaseImponible"), 0), "0.00")
            lbImporteIVA.Text = Format(ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("ImporteIVA"), 0), "0.00")
            lbTotal.Text = Format(ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("Total"), 0), "0.00")
            lbNFPago.Text = ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("CPago"))
            lbFPago.Text = ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("FormaPago"))
            ' The stored FPago value is used directly as the combo index, and a null value selects
            ' the first entry.
            cbFormaPago.SelectedIndex = ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("FPago"), 0)
            lbImporteRetencion.Text = Format(ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("ImporteRetencion"), 0), "0.00")
            lbImporteRecargo.Text = Format(ExtraeCampo(DsAlbaranes.Tables(0).Rows(0).Item("ImporteRecargo"), 0), "0.00")

            ' The new entry takes the current date rather than the date of the source note.
            dtFecha.Value = Now
            ' DsLineas holds one header row per listed note, ordered by date and then number. Its
            ' rows drive the loop that fills the grid.
            ConsultaSQL("SELECT * FROM AlbaranesSalidaP WHERE NAlbaran IN (" & ListaAlbaranes & ") ORDER BY Fecha,NAlbaran", DsLineas)

            For i = 0 To DsLineas.Tables(0).Rows.Count - 1
                FilaU = dgConceptos.Rows.Add()
                dgConceptos.Rows.Item(FilaU).Cells(0).Value = ""
                ' Title row naming the source note and its date. The Item values are concatenated
                ' with +.
                dgConceptos.Rows.Item(FilaU).Cells(cArticulo.Name).Value = "ALBARÁN DE SALIDA A PROVEEDOR Nº " + DsLineas.Tables(0).Rows(i).Item("NAlbaran") + " ** Fecha: " + DsLineas.Tables(0).Rows(i).Item("Fecha")

                dgConceptos.Rows.Item(FilaU).Cells(cOrigen.Name).Value = "Artículo"

                ' DsAlbaranes is reused here for this note's detail lines, ordered by NConcepto.
                ' The header values it held have already been copied into controls.
                ConsultaSQL("SELECT DetalleAlbaranSalidaP.*,TiposIva.Nombre as NomIva " & _
                            " FROM DetalleAlbaranSalidaP LEFT OUTER JOIN TiposIva ON DetalleAlbaranSalidaP.TipoIva=TiposIva.NIva " & _
                            " WHERE DetalleAlbaranSalidaP.NAlbaran='" & Replace(DsLineas.Tables(0).Rows(i).Item("NAlbaran").ToString, "'", "''") & "' " & _
                            "ORDER BY DetalleAlbaranSalidaP.NConcepto", DsAlbaranes)

                For Each dr In DsAlbaranes.Tables(0).Rows
                    CantidadEnviada = ExtraeCampo(dr.Item("Cantidad"), 0)
                    CantidadRecibida = ExtraeCampo(dr.Item("CantidadServida"), 0)

                    ' A line is kept if part of it is still unreceived or if it is negative. For
                    ' example, 10 sent and 4 served gives 6; 5 sent and 5 served is skipped; -3
                    ' sent is kept as -3.
                    If CantidadEnviada - CantidadRecibida > 0 Or CantidadEnviada < 0 Then
                        FilaU = dgConceptos.Rows.Add()

                        ' Origen 2 is labelled "Mat. Prima". Any other value, including null
                        ' (defaulted to 1), shows as "Artículo".
                        dgConceptos.Rows.Item(FilaU).Cells(cOrigen.Name).Value = IIf(ExtraeCampo(dr.Item("Origen"), 1) = 2, "Mat. Prima", "Artículo")
                        dgConceptos.Rows.Item(FilaU).Cells(cNPedido.Name).Value = ""
                        dgConceptos.Rows.Item(FilaU).Cells(cNAlbaranSalidaP.Name).Value = ExtraeCampo(dr.Item("NAlbaran"))
                        dgConceptos.Rows.Item(FilaU).Cells(cReferencia.Name).Value = ExtraeCampo(dr.Item("Referencia"))
                        dgConceptos.Rows.Item(FilaU).Cells(cCodBarras.Name).Value = ExtraeCampo(dr.Item("CodBarras"))
                        dgConceptos.Rows.Item(FilaU).Cells(cCodBarras2.Name).Value = ExtraeCampo(dr.Item("CodBarras2"))
                        dgConceptos.Rows.Item(FilaU).Cells(cReferenciaCliente.Name).Value = ExtraeCampo(dr.Item("ReferenciaCliente"))
                        dgConceptos.Rows.Item(FilaU).Cells(cCodBarrasCliente.Name).Value = ExtraeCampo(dr.Item("CodBarrasCliente"))
                        dgConceptos.Rows.Item(FilaU).Cells(cReferenciaProveedor.Name).Value = ExtraeCampo(dr.Item("ReferenciaProveedor"))
                        dgConceptos.Rows.Item(FilaU).Cells(cCodBarrasProveedor.Name).Value = ExtraeCampo(dr.Item("CodBarrasProveedor"))
                        dgConceptos.Rows.Item(FilaU).Cells(CMedida.Name).Value = ExtraeCampo(dr.Item("NMedida"))
                        dgConceptos.Rows.Item(FilaU).Cells(cCantidadMedida.Name).Value = CStr(ExtraeCampo(dr.Item("CantidadMedida"), 1))
                        dgConceptos.Rows.Item(FilaU).Cells(cNLote.Name).Value = ExtraeCampo(dr.Item("NLote"))
                        dgConceptos.Rows.Item(FilaU).Cells(cArticulo.Name).Value = ExtraeCampo(dr.Item("Concepto"))
                        dgConceptos.Rows.Item(FilaU).Cells(cColor.Name).Value = ExtraeCampo(dr.Item("Color"))
                        dgConceptos.Rows.Item(FilaU).Cells(cTalla.Name).Value = ExtraeCampo(dr.Item("Talla"))
                        ' Price and amount are formatted with the purchase decimal pattern from
                        ' Aplicacion.Decimales.
                        dgConceptos.Rows.Item(FilaU).Cells(cPrecio.Name).Value = Format(ExtraeCampo(dr.Item("Precio")), Aplicacion.Decimales.DecimCompra)
                        dgConceptos.Rows.Item(FilaU).Cells(cDto.Name).Value = ExtraeCampo(dr.Item("Dto"))
                        dgConceptos.Rows.Item(FilaU).Cells(cImporte.Name).Value = Format(ExtraeCampo(dr.Item("Importe"), 0), Aplicacion.Decimales.DecimCompra)

                        ' The article number is kept in the row Tag, not in a visible cell.
                        dgConceptos.Rows.Item(FilaU).Tag = ExtraeCampo(dr.Item("NArticulo"))
                        If ExtraeCampo(dr.Item("NomIva")) <> "" Then
                            dgConceptos.Rows.Item(FilaU).Cells(cTipoIva.Name).Value = ExtraeCampo(dr.Item("NomIva"))
                        Else
                            ' Lines with no IVA name fall back to the first entry in the IVA
                            ' column's item list.
                            dgConceptos.Rows.Item(FilaU).Cells(cTipoIva.Name).Value = CStr(cTipoIva.Items(0))
                        End If

                        ' Writes only the pending quantity, or the negative quantity as it stands,
                        ' matching the filter above.
                        If CantidadEnviada - CantidadRecibida > 0 Then
                            dgConceptos.Rows.Item(FilaU).Cells(cCantidad.Name).Value = CStr(CantidadEnviada - CantidadRecibida)
                        ElseIf CantidadEnviada < 0 Then
                            dgConceptos.Rows.Item(FilaU).Cells(cCantidad.Name).Value = CStr(CantidadEnviada)
                        End If
                        ' Both location checks run once the row is fully filled, and they receive
                        ' its index.
                        ComprobarUbicacionesArticulo(FilaU)
                        ValidarCantidadUbicacionesFila(FilaU)
                    End If
                Next


                ' An empty separator row closes each note's block of lines.
                FilaU = dgConceptos.Rows.Add()
                dgConceptos.Rows.Item(FilaU).Cells(cCantidad.Name).Value = ""
                dgConceptos.Rows.Item(FilaU).Cells(cReferencia.Name).Value = ""
                dgConceptos.Rows.Item(FilaU).Cells(cArticulo.Name).Value = ""
                dgConceptos.Rows.Item(FilaU).Cells(cColor.Name).Value = ""
                dgConceptos.Rows.Item(FilaU).Cells(cTalla.Name).Value = ""
                dgConceptos.Rows.Item(FilaU).Cells(cPrecio.Name).Value = ""
                dgConceptos.Rows.Item(FilaU).Cells(cDto.Name).Value = ""
                dgConceptos.Rows.Item(FilaU).Cells(cImporte.Name).Value = ""

            Next

            ' These run in this order after every note's rows have been added to the grid.
            CalcularImporte()
            CalcularTotal()

            TablaCargada = True

        End If

        ' Runs whether or not a header was found, so the form always ends up editable.
        Habilitar(True)
        Bloquear(True)
        txtNProveedor.Focus()
        ActualizarCodigoAlbaran()
        ' NAlbaran is read from the controls after ActualizarCodigoAlbaran, so it reflects
        ' whatever series and code that call leaves displayed.
        NAlbaran = cbSerie.Text & lbCodigo.Text

        ' Marks the dialog as holding a new note, not an existing one.
        NuevoAlbaran = True

    End Sub

    Private Sub ConfiguracionVersionModulos()
        ' The self-employed edition hides measures and stock locations.
        If VersionAutonomos = True Then
            CMedida.Visible = False
            cUbicacionesStock.Visible = False
        End If
        If ModuloSinTallaColor = True Then
            cTalla.Visible = False
            cColor.Visible = False
        End If
        ' Without the production module, the origin column and its panel are hidden, so every line
        ' shows as an article.
        If ModuloProduccion = False Then
            cOrigen.Visible = False
            PanelOrigen.Visible = False
        End If
        If ModuloAlmacen = True Then
            ' The location button text depends on whether the warehouse module is active.
            cUbicacionesStock.DefaultCellStyle.NullValue = "Ubic. Almacén"
        Else
            cUbicacionesStock.DefaultCellStyle.NullValue = "Almacén"
        End If
        ' The lot column is shown only when lot control is enabled.
        cNLote.Visible = ModuloControlLotes
    End Sub
End Class
