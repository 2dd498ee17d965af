Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Math
Imports GRecibos
Imports TextBoxConFormatoVB


Partial Public Class dlgDetalleAlbaranEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the goods-received note named by NAlbaran into the form: its header, due dates, goods
    ''' lines with their stock locations and stored tax rows, and then recomputes the figures. The
    ''' header query inner-joins Proveedores, so a note whose supplier row is missing returns
    ''' nothing, and then no field, line or total is touched apart from the cleared grid. Each
    ''' line's origin decides which validation runs, and lines of origin 1 or 2 get their locations
    ''' from a table read once for the whole note. CalcularImporte and then CalcularTotal finish the
    ''' load, with TablaCargada held False until they have run.
    ''' </summary>
    Private Sub CargarAlbaran()
        Dim TablaConceptos As New DataTable
        Dim Ds As New DataSet
        Dim Ds2 As New DataSet


        dgConceptos.Rows.Clear()

        ConsultaSQL("SELECT Proveedores.Nombre AS Proveedor, " & BasePrincipal & "..Operarios.Nombre As Operario, TiposIVA.Nombre AS NombreIVA," & _
                    "FormasPago.Descripcion AS FormaPago, FormasPago.CPago, TiposRetencion.Nombre AS NombreRetencion , AlbaranesEntrada.* FROM AlbaranesEntrada INNER JOIN Proveedores ON AlbaranesEntrada.NProveedor = Proveedores.NProveedor " & _
                    "LEFT OUTER JOIN  " & BasePrincipal & "..Operarios ON AlbaranesEntrada.NOperario= " & BasePrincipal & "..Operarios.NOperario " & _
                    " LEFT OUTER JOIN  TiposRetencion ON AlbaranesEntrada.TipoRetencion = TiposRetencion.NRetencion" & _
                    " LEFT OUTER JOIN FormasPago ON AlbaranesEntrada.CPago = FormasPago.CPago" & _
                    " LEFT OUTER JOIN TiposIVA ON AlbaranesEntrada.TipoIVA = TiposIVA.NIVA " & _
                    " WHERE AlbaranesEntrada.NAlbaran='" & NAlbaran & "'", Ds)

        If Ds.Tables(0).Rows.Count > 0 Then
            ' The series is the first character of the stored number and lbCodigo takes the next
            ' seven, so any characters past the eighth are not shown.
            cbSerie.Text = Mid(ExtraeCampo(Ds.Tables(0).Rows(0).Item("NAlbaran"), , "dd/MM/yy"), 1, 1)
            dtFecha.Value = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Fecha"), Now, "dd/MM/yy")
            lbCodigo.Text = Mid(ExtraeCampo(Ds.Tables(0).Rows(0).Item("NAlbaran"), , "dd/MM/yy"), 2, 7)
            txtNPedidoCliente.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("AlbaranProveedor"), , "dd/MM/yy")
            txtNProveedor.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NProveedor"), , "dd/MM/yy")
            lblNombre.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Proveedor"), , "dd/MM/yy")
            txtObservaciones.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Observaciones"), , "dd/MM/yy")
            ' Assigning Checked raises chValorado_CheckedChanged when the value actually changes,
            ' which shows or hides the amount column, the discount option and Panel4.
            chValorado.Checked = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Valorado"), True, "dd/MM/yy")
            Archivado = IIf(ExtraeCampo(Ds.Tables(0).Rows(0).Item("Archivado"), False, "dd/MM/yy") = True, True, False)
            chDescuento.Checked = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Descuento"), False, "dd/MM/yy")
            cbTipoIVA.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NombreIVA"), "<NINGUNO>", "dd/MM/yy")
            chIvaXLinea.Checked = ExtraeCampo(Ds.Tables(0).Rows(0).Item("IvaXLinea"), False, "dd/MM/yy")
            IvaXLineaCompras = ExtraeCampo(Ds.Tables(0).Rows(0).Item("IvaXLinea"), False, "dd/MM/yy")
            cbTipoRetencion.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NombreRetencion"), "<NINGUNO>", "dd/MM/yy")
            ' CalcularImporte, called at the end, sets Importe back to zero and re-sums it from
            ' the grid lines, so this stored value lasts only until then.
            Importe = ExtraeCampo(Ds.Tables(0).Rows(0).Item("Importe"), 0, "dd/MM/yy")
            txtDtoPPago.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("DtoPPago"), 0, "dd/MM/yy")

            ' These labels, like the tax, surcharge and withholding labels below, are overwritten
            ' by CalcularImporte once the lines are loaded.
            lbBase.Text = Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item("BaseImponible"), 0, "dd/MM/yy"), "0.00")
            lbImporteIVA.Text = Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item("ImporteIVA"), 0, "dd/MM/yy"), "0.00")
            lbTotal.Text = Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item("Total"), 0, "dd/MM/yy"), "0.00")

            lbNFPago.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("CPago"), , "dd/MM/yy")
            lbFPago.Text = ExtraeCampo(Ds.Tables(0).Rows(0).Item("FormaPago"), , "dd/MM/yy")
            ' A change of index runs cbFormaPago_SelectedIndexChanged, which calls
            ' GenerarVencimientos, but the due-date grid is cleared and refilled from the stored
            ' rows further down, so the stored due dates win.
            cbFormaPago.SelectedIndex = ExtraeCampo(Ds.Tables(0).Rows(0).Item("FPago"), 0, "dd/MM/yy")
            lbImporteRetencion.Text = Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item("ImporteRetencion"), 0, "dd/MM/yy"), "0.00")
            lbImporteRecargo.Text = Format(ExtraeCampo(Ds.Tables(0).Rows(0).Item("ImporteRecargo"), 0, "dd/MM/yy"), "0.00")
            ' Production data is shown only when both an order number and a non-zero process are
            ' stored. A note with only one of them keeps gbDatosOrden hidden.
            If ExtraeCampo(Ds.Tables(0).Rows(0).Item("NOrden"), , "dd/MM/yy") <> "" And ExtraeCampo(Ds.Tables(0).Rows(0).Item("NProceso"), 0, "dd/MM/yy") <> 0 Then
                ' Adding this choice lets the origin column hold the value that origin-3 lines are
                ' given below.
                cOrigen.Items.Add("Semielab.")
                gbDatosOrden.Visible = True
                NOrden = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NOrden"), , "dd/MM/yy")
                NProceso = ExtraeCampo(Ds.Tables(0).Rows(0).Item("NProceso"), , "dd/MM/yy")
                Dim Orden As New clsOrdenProduccion(NOrden)
                lbOrden.Tag = NOrden
                lbOrden.Text = Orden.Descripcion

                lbProceso.Tag = NProceso
                lbProceso.Text = CargarNombreProcesoOrden(NProceso)
            End If


            ' The CASE turns the stored class code 0 to 4 into its name. Any other code comes back
            ' as NULL.
            ConsultaSQL("SELECT Numero,Fecha,Total,CASE Clase WHEN 0 THEN 'Talón' WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' END as Clase FROM VencimientosAlbaranesEntrada WHERE NAlbaran='" & NAlbaran & "' ORDER BY Numero", Ds)
            dgVencimientos.Rows.Clear()
            For Each row As DataRow In Ds.Tables(0).Rows
                Dim i As Integer = dgVencimientos.Rows.Add()
                dgVencimientos.Rows(i).Cells(cNumero.Name).Value = ExtraeCampo(row.Item("Numero"), , "dd/MM/yy")
                ' This date cell is read with a four-digit-year pattern, unlike the two-digit one
                ' used in the other calls.
                dgVencimientos.Rows(i).Cells(cFecha.Name).Value = ExtraeCampo(row.Item("Fecha"), , "dd/MM/yyyy")
                dgVencimientos.Rows(i).Cells(cTotal.Name).Value = ExtraeCampo(row.Item("Total"), , "dd/MM/yy")
                dgVencimientos.Rows(i).Cells(cClase.Name).Value = ExtraeCampo(row.Item("Clase"), , "dd/MM/yy")
            Next
            ' Runs once after every due date is in the grid, so it works on the full set.
            TotalVencimientos()


            ' The right outer join keeps every detail line, even when its article or size has no
            ' match. Such a line still loads, with an empty reference.
            ConsultaSQL("SELECT DetalleAlbaranEntrada.*,TiposIva.Nombre as NomIva," & _
                            "Articulos.Referencia,Articulos.Referencia2 " & _
                             " FROM Articulos LEFT OUTER JOIN  Tallas ON Articulos.NGrupoTallas = Tallas.NGrupoTallas " & _
                             "RIGHT OUTER JOIN  DetalleAlbaranEntrada ON Articulos.NArticulo = DetalleAlbaranEntrada.NArticulo AND Tallas.Talla = DetalleAlbaranEntrada.Talla   " & _
                             "LEFT OUTER JOIN TiposIva ON DetalleAlbaranEntrada.TipoIva=TiposIva.NIva" & _
                             " WHERE NAlbaran='" & NAlbaran & "' ORDER BY NConcepto, Articulos.NArticulo ,Tallas.Orden", Ds2)

            ' Every location of the note is read in one query. Each line then takes its own slice
            ' through a DataView filtered on NConcepto and sorted by Indice.
            ConsultaSQL("SELECT DetalleAlbaranEntradaUbicaciones.*,Almacenes.Nombre as NomAlmacen, Alturas.BloqueoEntradas as Bloqueo FROM DetalleAlbaranEntradaUbicaciones " & _
                        "LEFT OUTER JOIN Almacenes ON DetalleAlbaranEntradaUbicaciones.NAlmacen = Almacenes.NAlmacen  " & _
                        "LEFT OUTER JOIN Alturas ON DetalleAlbaranEntradaUbicaciones.NAlmacen=Alturas.NAlmacen AND DetalleAlbaranEntradaUbicaciones.NPasillo=Alturas.NPasillo " & _
                        "AND DetalleAlbaranEntradaUbicaciones.Hilera=Alturas.Hilera AND DetalleAlbaranEntradaUbicaciones.Altura=Alturas.Altura " & _
                        "WHERE DetalleAlbaranEntradaUbicaciones.NAlbaran='" & NAlbaran & "' ORDER BY DetalleAlbaranEntradaUbicaciones.NConcepto,DetalleAlbaranEntradaUbicaciones.Indice", TablaConceptos, -1)

            ' Stays False while the grid is filled and becomes True only after the totals are
            ' recomputed.
            TablaCargada = False
            For Each row As DataRow In Ds2.Tables(0).Rows
                Dim i As Integer = dgConceptos.Rows.Add()
                dgConceptos.Rows(i).Tag = ExtraeCampo(row.Item("NArticulo"), , "dd/MM/yy")
                ' A null origin defaults to 1. Origin 2 shows "Mat. Prima", 3 shows "Semielab.",
                ' and 1 or any other value shows "Artículo".
                Dim Origen As Object = ExtraeCampo(row.Item("Origen"), 1, "dd/MM/yy")
                If Origen = 2 Then dgConceptos.Rows(i).Cells(cOrigen.Name).Value = "Mat. Prima" Else _
                If Origen = 3 Then dgConceptos.Rows(i).Cells(cOrigen.Name).Value = "Semielab." Else dgConceptos.Rows(i).Cells(cOrigen.Name).Value = "Artículo"

                dgConceptos.Rows(i).Cells(cCantidad.Name).Value = CStr(ExtraeCampo(row.Item("Cantidad"), , "dd/MM/yy"))

                dgConceptos.Rows(i).Cells(cNPedido.Name).Value = ExtraeCampo(row.Item("NPedido"), , "dd/MM/yy")

                dgConceptos.Rows(i).Cells(cNAlbaranSalidaP.Name).Value = ExtraeCampo(row.Item("NAlbaranSalidaP"), , "dd/MM/yy")


                dgConceptos.Rows(i).Cells(cReferencia.Name).Value = ExtraeCampo(row.Item("Referencia"), , "dd/MM/yy")
                dgConceptos.Rows(i).Cells(cCodBarras.Name).Value = ExtraeCampo(row.Item("CodBarras"), , "dd/MM/yy")
                dgConceptos.Rows(i).Cells(cCodBarras2.Name).Value = ExtraeCampo(row.Item("CodBarras2"), , "dd/MM/yy")
                dgConceptos.Rows(i).Cells(cReferenciaCliente.Name).Value = ExtraeCampo(row.Item("ReferenciaCliente"), , "dd/MM/yy")
                dgConceptos.Rows(i).Cells(cCodBarrasCliente.Name).Value = ExtraeCampo(row.Item("CodBarrasCliente"), , "dd/MM/yy")
                dgConceptos.Rows(i).Cells(cReferenciaProveedor.Name).Value = ExtraeCampo(row.Item("ReferenciaProveedor"), , "dd/MM/yy")
                dgConceptos.Rows(i).Cells(cCodBarrasProveedor.Name).Value = ExtraeCampo(row.Item("CodBarrasProveedor"), , "dd/MM/yy")

                dgConceptos.Rows(i).Cells(CMedida.Name).Value = ExtraeCampo(row.Item("NMedida"), , "dd/MM/yy")
                dgConceptos.Rows(i).Cells(cCantidadMedida.Name).Value = CStr(ExtraeCampo(row.Item("CantidadMedida"), 1, "dd/MM/yy"))
                dgConceptos.Rows(i).Cells(cNLote.Name).Value = ExtraeCampo(row.Item("NLote"), , "dd/MM/yy")
                dgConceptos.Rows(i).Cells(cArticulo.Name).Value = ExtraeCampo(row.Item("Concepto"), , "dd/MM/yy")
                dgConceptos.Rows(i).Cells(cColor.Name).Value = ExtraeCampo(row.Item("Color"), , "dd/MM/yy")
                dgConceptos.Rows(i).Cells(cTalla.Name).Value = ExtraeCampo(row.Item("Talla"), , "dd/MM/yy")
                dgConceptos.Rows(i).Cells(cPrecio.Name).Value = IIf(IsDBNull(row.Item("Precio")), "", Format(ExtraeCampo(row.Item("Precio"), , "dd/MM/yy"), Aplicacion.Decimales.DecimCompra))
                dgConceptos.Rows(i).Cells(cDto.Name).Value = IIf(IsDBNull(row.Item("Dto")), "", Format(ExtraeCampo(row.Item("Dto"), , "dd/MM/yy"), Aplicacion.Decimales.DecimCompra))

                dgConceptos.Rows(i).Cells(cImporte.Name).Value = IIf(IsDBNull(row.Item("Importe")), "", Format(ExtraeCampo(row.Item("Importe"), , "dd/MM/yy"), Aplicacion.Decimales.DecimCompra))

                ' A line with no tax type takes the first entry of the column's list, so that list
                ' must not be empty.
                If ExtraeCampo(row.Item("NomIva"), , "dd/MM/yy") <> "" Then dgConceptos.Rows(i).Cells(cTipoIva.Name).Value = ExtraeCampo(row.Item("NomIva"), , "dd/MM/yy") Else _
                dgConceptos.Rows(i).Cells(cTipoIva.Name).Value = CStr(cTipoIva.Items(0))

                ' The default origin follows the last loaded line that is raw material or article.
                ' Lines "Artículo" then "Mat. Prima" leave index 1, the reverse order leaves index
                ' 0, and "Semielab." lines do not change it.
                If (dgConceptos.Rows(i).Cells(cOrigen.Name).Value = "Mat. Prima") And (cbOrigenDefecto.SelectedIndex <= 0) Then cbOrigenDefecto.SelectedIndex = 1 Else _
                    If (dgConceptos.Rows(i).Cells(cOrigen.Name).Value = "Artículo") And (cbOrigenDefecto.SelectedIndex > 0) Then cbOrigenDefecto.SelectedIndex = 0

                ' The same origin value is read again to choose between location checks and
                ' balance checks.
                Dim x As Object = ExtraeCampo(row.Item("Origen"), 1, "dd/MM/yy")
                If x = 1 OrElse x = 2 Then
                    If TablaConceptos.Rows.Count > 0 Then
                        Dim Vista As DataView
                        Vista = New DataView(TablaConceptos, "NConcepto='" & ExtraeCampo(row.Item("NConcepto"), 0, "dd/MM/yy") & "'", "Indice", DataViewRowState.CurrentRows)
                        If Vista.Count > 0 Then
                            Dim Tabla1 As DataTable = Vista.ToTable
                            ' VB arrays are declared by upper bound, so Count - 1 gives exactly
                            ' one element per location row. Three rows give indexes 0 to 2.
                            Dim Valores(Tabla1.Rows.Count - 1) As clsAlbaranEntrada.strUbicacionStock
                            Dim j As Integer = 0
                            For Each rowU As DataRow In Tabla1.Rows
                                ' The article, size, colour and measure come from the goods line,
                                ' so every element of the array repeats them. Only the store,
                                ' aisle, row, level, quantity and lock come from each location
                                ' row.
                                Valores(j).NArticulo = ExtraeCampo(row.Item("NArticulo"), , "dd/MM/yy")
                                Valores(j).Talla = ExtraeCampo(row.Item("Talla"), , "dd/MM/yy")
                                Valores(j).Color = ExtraeCampo(row.Item("Color"), , "dd/MM/yy")
                                Valores(j).NMedida = ExtraeCampo(row.Item("NMedida"), , "dd/MM/yy")
                                Valores(j).CantidadMedida = ExtraeCampo(row.Item("CantidadMedida"), 1, "dd/MM/yy")
                                Valores(j).NAlmacen = ExtraeCampo(rowU.Item("NAlmacen"), , "dd/MM/yy")
                                Valores(j).NomAlmacen = ExtraeCampo(rowU.Item("NomAlmacen"), , "dd/MM/yy")
                                Valores(j).Pasillo = ExtraeCampo(rowU.Item("NPasillo"), 0, "dd/MM/yy")
                                Valores(j).Hilera = ExtraeCampo(rowU.Item("Hilera"), 0, "dd/MM/yy")
                                Valores(j).Altura = ExtraeCampo(rowU.Item("Altura"), 0, "dd/MM/yy")
                                Valores(j).Cantidad = ExtraeCampo(rowU.Item("Cantidad"), 0, "dd/MM/yy")
                                Valores(j).Bloqueo = ExtraeCampo(rowU.Item("Bloqueo"), False, "dd/MM/yy")
                                j += 1
                            Next
                            ' The location array lives in the cell's Tag. Lines with no stored
                            ' locations get Nothing instead.
                            dgConceptos.Rows(i).Cells(cUbicacionesStock.Name).Tag = Valores

                        Else
                            dgConceptos.Rows(i).Cells(cUbicacionesStock.Name).Tag = Nothing
                        End If
                    Else
                        dgConceptos.Rows(i).Cells(cUbicacionesStock.Name).Tag = Nothing
                    End If
                    ' Lines of origin 1 or 2 are checked against their locations. Origin 3 lines
                    ' are checked against their balance, and lines with any other origin get
                    ' neither check.
                    ValidarCantidadUbicacionesFila(i)
                ElseIf x = 3 Then
                    ValidarCantidadSaldoFila(i)
                End If
            Next

            ConsultaSQL("SELECT IvaAlbaranEntrada.*,TiposIva.Nombre as NomIva FROM IvaAlbaranEntrada " & _
                        "LEFT OUTER JOIN TiposIva ON IvaAlbaranEntrada.TipoIva=TiposIva.NIva" & _
                          " WHERE IvaAlbaranEntrada.NAlbaran='" & NAlbaran & "'", Ds)
            ' CalcularImporte later clears lstIva and rebuilds it from the grid lines, so these
            ' stored tax rows are replaced.
            If Ds.Tables(0).Rows.Count > 0 Then
                For Each row As DataRow In Ds.Tables(0).Rows
                    Dim i As Integer = lstIva.Rows.Add()
                    lstIva.Rows(i).Cells(0).Value = CStr(ExtraeCampo(row.Item("TipoIva"), , "dd/MM/yy"))
                    lstIva.Rows(i).Cells(1).Value = CDbl(ExtraeCampo(row.Item("BaseImponible"), 0, "dd/MM/yy")).ToString("0.00")
                    lstIva.Rows(i).Cells(2).Value = CStr(ExtraeCampo(row.Item("NomIva"), , "dd/MM/yy"))
                    lstIva.Rows(i).Cells(3).Value = CDbl(ExtraeCampo(row.Item("CuotaIva"), 0, "dd/MM/yy")).ToString("0.00")
                    lstIva.Rows(i).Cells(4).Value = CDbl(ExtraeCampo(row.Item("CuotaRecargo"), 0, "dd/MM/yy")).ToString("0.00")
                    lstIva.Rows(i).Cells(5).Value = CDbl(ExtraeCampo(row.Item("Total"), 0, "dd/MM/yy")).ToString("0.00")
                Next
            End If

            ' CalcularImporte must run before CalcularTotal, since it fills Importe, the tax rows
            ' and the labels from the loaded lines.
            CalcularImporte()
            CalcularTotal()
            ' This is reached only when the header row was found.
            TablaCargada = True
        End If

    End Sub

End Class
