' Turns one or more sales delivery notes (albaranes) into the lines and header of this output
' invoice, filling the class's own fields and its dtDetalleFactura and dtTasas tables.
' CargarAlbaranesFactura builds a quoted IN list of every albaran number and loads the first
' albaran to supply the header: series, number, customer, discounts, taxes, payment, bank and
' Intrastat data. It then queries the lines of all albaranes at once and walks the input rows in
' order, writing a heading line for each albaran followed by its lines and per-line tasas, all
' renumbered from one running counter. CalcularImportes and GenerarVencimientos run last, after
' every line exists. Nothing is loaded when the table is empty or when the first albaran's
' NAlbaranModificando differs from its NAlbaran.
Partial Public Class clsFacturaSalida
#Region "Atributos"

#End Region

#Region "Funciones Sub"
    Public Sub CargarAlbaranesFactura(ByVal dtAlbaranes As DataTable, ByVal FechaSeleccionada As Date, Optional ByVal CambiarSerie As Boolean = False, Optional ByVal NuevaSerie As String = "A")
        'ESTA FUNCION CARGA LOS DATOS EN EL CLASE, YA QUE SI LO HACEMOS ATRAVES DEL DATATABLE NOS DA PROBLEMAS, EN DONDE TIENEN ENTRADA LOS CHECKS
        'PERMITE CAMBIAR LA SERIE Y NÚMERO EN CASO DE QUE VENGA DE UN ALBARÁN DE OTRA SERIE
        'FECHA SELECCIONADA ES LA FECHA PARA CALCULAR LA SIGUIENTE FECHA, QUE PUEDE QUE EN LA NUEVA NO SEA LA DEL ALBARAÁN. 
        If dtAlbaranes.Rows.Count > 0 Then
            ' Comma-separated list for the SQL IN clause; each number is quoted and its single
            ' quotes doubled, so rows "12" and "O'5" give '12','O''5', and blank numbers are
            ' skipped.
            Dim NAlbaranes As String
            Dim Primero As Boolean = True

            'Crear el string con los albaranes
            NAlbaranes = ""
            For Each dtr As DataRow In dtAlbaranes.Rows 'Crear el filtro...
                If ExtraeCampo(dtr.Item("NAlbaran"), "", "dd/MM/yy") <> "" Then
                    If Primero Then
                        Primero = False
                        NAlbaranes = NAlbaranes & "'" & Replace(ExtraeCampo(dtr.Item("NAlbaran"), "", "dd/MM/yy"), "'", "''") & "'"
                    Else
                        NAlbaranes = NAlbaranes & ",'" & Replace(ExtraeCampo(dtr.Item("NAlbaran"), "", "dd/MM/yy"), "'", "''") & "'"
                    End If
                End If
            Next

            ' Only the first input row supplies the header data; the other albaranes contribute
            ' their lines, their tasas and the Descuento flags.
            Dim Albaran As New clsAlbaranSalida(ExtraeCampo(dtAlbaranes.Rows(0).Item("NAlbaran"), "", "dd/MM/yy"))

            'Cargar datos del albarán
            If Albaran.NAlbaranModificando = Albaran.NAlbaran Then 'ESTA MODIFICANDO EL MISMO ALBARAN, ENTONCES MANTENEMOS LA SERIE
                ' Series choice: an explicit NuevaSerie wins; otherwise the albaran's own series
                ' is kept if it still exists in the series table, and NuevaSerie (default "A") is
                ' used when it no longer does.
                If CambiarSerie Then
                    Me.SerieFactura = NuevaSerie
                Else
                    Dim dvSeries As New DataView(CargarTodasTablaSeries(), "Serie='" & Albaran.SerieAlbaran & "'", "", DataViewRowState.CurrentRows)
                    If dvSeries.ToTable.Rows.Count > 0 Then
                        Me.SerieFactura = Albaran.SerieAlbaran
                    Else 'MODIFICANDO UN ALBARÁN DE UNA SERIE QUE YA NO EXISTE. SE CAMBIA LA SERIE A A y SE LE ASIGNA UN CÓDIGO DE FACTURA
                        Me.SerieFactura = NuevaSerie
                    End If
                End If

                ' Fecha must be set before numbering, because AsignarCodigo below receives
                ' Me.Fecha to work out the next number.
                Me.Fecha = FechaSeleccionada

                ' A number is only assigned when NFacturaModificando is blank. When an existing
                ' invoice is being edited, its NFactura is left untouched.
                If Me.NFacturaModificando = "" Then
                    ' Series that share numbering between albaranes and invoices reuse the albaran
                    ' number directly; any other series asks AsignarCodigo for the next code of
                    ' that series and date.
                    If MismaNumeracionAlbaranFactura(Me.SerieFactura) Then
                        Me.NFactura = Albaran.NAlbaran
                    Else
                        Me.NFactura = AsignarCodigo(Me.SerieFactura, Me.Fecha, False, Me.NFactura)
                    End If
                End If

                Me.NCliente = Albaran.NCliente
                Me.NombreCliente = Albaran.NombreCliente

                ' Observations are carried over only when the albaran's
                ' CopiarObservacionesALaFactura flag is set. The customer's invoice observations
                ' may be appended further down.
                Me.Observaciones = IIf(Albaran.CopiarObservacionesALaFactura, Albaran.Observaciones, "")
                Me.IvaXLinea = Albaran.IvaXLinea
                ' The new invoice starts unarchived no matter what state the albaran was in.
                Me.Archivado = False
                Me.Descuento = Albaran.Descuento
                Me.Descuento2 = Albaran.Descuento2
                Me.NTipoIva = Albaran.NTipoIva
                Me.NombreTipoIva = Albaran.NombreTipoIva
                Me.NTipoRetencion = Albaran.NTipoRetencion
                Me.NombreTipoRetencion = Albaran.NombreTipoRetencion
                ' These totals are the first albaran's figures only. CalcularImportes is called at
                ' the end, once the lines of every albaran have been added.
                Me.Importe = Albaran.Importe
                Me.DescuentoProntoPago = Albaran.DescuentoProntoPago
                Me.BaseImponible = Albaran.BaseImponible
                Me.ImporteIva = Albaran.ImporteIva
                Me.Total = Albaran.Total
                Me.NFormaPago = Albaran.NFormaPago
                Me.NombreFormaPago = Albaran.NombreFormaPago
                Me.TipoFormaPago = Albaran.TipoFormaPago
                Me.ImporteRetencion = Albaran.ImporteRetencion
                Me.ImporteRecargo = Albaran.ImporteRecargo

                Me.NOperario = Albaran.NOperario
                Me.NombreOperario = Albaran.NombreOperario
                Me.NRepresentante = Albaran.NRepresentante
                ' Printing of the sales representative is always switched on here rather than
                ' copied from the albaran.
                Me.ImprimirRepresentante = True
                Me.NombreRepresentante = Albaran.NombreRepresentante
                Me.DescuentoDefectoCliente = Albaran.DescuentoDefectoCliente
                Me.Descuento2DefectoCliente = Albaran.Descuento2DefectoCliente
                Me.SubcuentaCliente = Albaran.SubcuentaCliente
                Me.Email = Albaran.Email
                Me.Fax = Albaran.Fax
                Me.Telefono = Albaran.Telefono
                Me.NIF = Albaran.NIF
                Me.NombreComercialCliente = Albaran.NombreComercialCliente
                ' Must follow the assignment of NCliente above, since the shipping address is
                ' loaded for that customer.
                CargarDireccionEnvioFactura(NCliente, "-1")
                Me.Devolucion = Albaran.Devolucion
                Me.NMotivoDevolucionDefecto = Albaran.NMotivoDevolucionDefecto
                Me.NombreMotivoDevolucionDefecto = Albaran.NombreMotivoDevolucionDefecto
                Me.ReferenciaMotivoDevolucionDefecto = Albaran.ReferenciaMotivoDevolucionDefecto
                Me.TipoCalculoDescuentoComercial = Albaran.TipoCalculoDescuentoComercial
                Me.ImprimirObservaciones = Albaran.ImprimirObservaciones
                ' Intrastat data are loaded only when the customer's country is known and differs
                ' from the company's country in DatosEmpresa. For example, customer FR and company
                ' ES load the defaults, while a blank customer country, a matching country or a
                ' missing DatosEmpresa row clears them. IncluirEnIntrastat is set to True in every
                ' branch.
                If ModuloIntrastat Then
                    Dim dtPaisCliente As New DataTable
                    ConsultaSQL("SELECT NPais FROM Clientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", dtPaisCliente)
                    If dtPaisCliente.Rows.Count > 0 Then
                        NPaisCliente = ExtraeCampo(dtPaisCliente.Rows(0).Item("NPais"), "", "dd/MM/yy")
                    Else
                        NPaisCliente = ""
                    End If
                    IncluirEnIntrastat = True
                    Dim dtDatosEmpresa As New DataTable
                    ConsultaSQL("SELECT NPais FROM DatosEmpresa", dtDatosEmpresa)
                    If dtDatosEmpresa.Rows.Count > 0 Then
                        If NPaisCliente <> ExtraeCampo(dtDatosEmpresa.Rows(0).Item("NPais"), "", "dd/MM/yy") And NPaisCliente <> "" Then
                            CargarDatosIntrastatPorDefecto()
                        Else
                            BorrarDatosIntrastat()
                        End If
                    Else
                        BorrarDatosIntrastat()
                    End If
                End If
                ' Runs before any line is added here, so the customer's invoice observations are
                ' appended only when the invoice had no lines before this call. They go on a new
                ' line after any observations copied from the albaran.
                If dtDetalleFactura.Rows.Count <= 0 Then
                    Dim Cliente As New clsCliente(NCliente)
                    If Cliente.ObservacionesFactura <> "" Then
                        If Observaciones = "" Then
                            Observaciones = Cliente.ObservacionesFactura
                        Else
                            Observaciones = Observaciones & vbNewLine & Cliente.ObservacionesFactura
                        End If
                    End If
                End If
                Me.NCuentaBancaria = Albaran.NCuentaBancaria
                Me.NombreCuentaBancaria = Albaran.NombreCuentaBancaria
                Me.IBANCuentaBancaria = Albaran.IBANCuentaBancaria
                Me.EntidadCuentaBancaria = Albaran.EntidadCuentaBancaria
                Me.OficinaCuentaBancaria = Albaran.OficinaCuentaBancaria
                Me.DCCuentaBancaria = Albaran.DCCuentaBancaria
                Me.CuentaCuentaBancaria = Albaran.CuentaCuentaBancaria
                ' A freshly built invoice is neither posted to accounting nor has settled
                ' commissions.
                Me.Contabilizada = False
                Me.ComisionesLiquidadas = False

                'Carga de Detalle
                Dim dt As New DataTable
                ' Running NConcepto for invoice lines. It starts at 0 and is shared by the heading
                ' lines, the article lines and the NLinea of the copied tasas.
                Dim cont As Integer = 0

                ' Fetches the lines of every listed albaran in one query, joined with the albaran
                ' header (date, customer, discounts), the IVA type name and the return-reason
                ' data, and ordered by albaran date and then line number.
                ConsultaSQL("SELECT DetalleAlbaran.*,MotivosDevolucion.Referencia as ReferenciaMotivoDevolucion,MotivosDevolucion.Nombre as NombreMotivoDevolucion, TiposIva.Nombre as NombreTipoIva,Albaranes.Fecha,Albaranes.NCliente,Albaranes.Cliente AS NombreCliente, Albaranes.Descuento,Albaranes.Descuento2 " & _
                                    " FROM DetalleAlbaran INNER JOIN Albaranes ON Albaranes.NAlbaran=DetalleAlbaran.NAlbaran" & _
                                    " LEFT OUTER JOIN TiposIva ON DetalleAlbaran.TipoIva=TiposIva.NIva " & _
                                    " LEFT OUTER JOIN MotivosDevolucion ON DetalleAlbaran.NMotivoDevolucion=MotivosDevolucion.NMotivo " & _
                                    " WHERE Albaranes.NAlbaran IN (" & NAlbaranes & ") ORDER BY Albaranes.Fecha, DetalleAlbaran.NConcepto", dt)
                ' If any albaran has Descuento set, the invoice gets it too. The filter can only
                ' turn the flag on; when no row matches, the value copied from the first albaran
                ' stays.
                Dim dv As New DataView(dt)
                dv.RowFilter = "Descuento = 'True'"
                If dv.Count > 0 Then
                    Me.Descuento = True
                End If
                dv.RowFilter = "Descuento2 = 'True'"
                If dv.Count > 0 Then
                    Me.Descuento2 = True
                End If

                Dim dvTasasFactura As DataView

                ' Albaranes are processed in the order of the input table, not by date. Each one
                ' is loaded again to read its own tasas table.
                For Each dtrAlbaranes As DataRow In dtAlbaranes.Rows
                    Dim Alb As New clsAlbaranSalida(ExtraeCampo(dtrAlbaranes.Item("NAlbaran"), "", "dd/MM/yy"))
                    Dim dtTasasAlbaran As dsAplicacion.TasasDocumentosDataTable = Alb.dtTasas
                    dv.RowFilter = "NAlbaran='" & ExtraeCampo(dtrAlbaranes.Item("NAlbaran") & "'", "", "dd/MM/yy")
                    dv.Sort = "Fecha,NAlbaran,NConcepto"
                    ' An albaran with no lines produces neither a heading line nor detail lines.
                    If dv.Count > 0 Then
                        Dim drv As DataRowView = dv.Item(0)

                        ' Heading line with only the text "ALBARAN Nº x ** Fecha: y", the customer
                        ' and the albaran number; it consumes one NConcepto value.
                        dtDetalleFactura.AddDetalleFacturaSalidaRow(cont, Nothing, Nothing, "ALBARAN Nº " + drv.Item("NAlbaran") + " ** Fecha: " + drv.Item("Fecha"), Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, ExtraeCampo(drv.Item("NCliente"), "", "dd/MM/yy"), ExtraeCampo(drv.Item("NombreCliente"), "", "dd/MM/yy"), Nothing, Nothing, Nothing, ExtraeCampo(drv.Item("NAlbaran"), "", "dd/MM/yy"), Nothing, Nothing, Nothing, Nothing, Nothing)
                        cont += 1

                        ' Reuses drv and walks the filtered view from its first row, so the row
                        ' used for the heading is also copied as a detail line.
                        For Each drv In dv 'Cargamos el detalle
                            ' The albaran's tasas are matched by the line's original NConcepto and
                            ' re-added under cont, the number the invoice line receives just
                            ' below. For example, a heading at 0 puts the first line and its tasas
                            ' at 1.
                            dvTasasFactura = New DataView(dtTasasAlbaran, "NLinea=" & drv.Item("NConcepto"), "NLinea", DataViewRowState.CurrentRows)
                            For Each drTasa As DataRow In dvTasasFactura.ToTable.Rows
                                dtTasas.AddTasasDocumentosRow(drTasa.Item("NArticulo"), drTasa.Item("NTasa"), drTasa.Item("Nombre"), drTasa.Item("Precio"), cont)
                            Next

                            Dim DrDetalleFactura As dsAplicacion.DetalleFacturaSalidaRow = dtDetalleFactura.NewDetalleFacturaSalidaRow
                            DrDetalleFactura.Cantidad = ExtraeCampo(drv.Item("Cantidad"), , "dd/MM/yy")
                            DrDetalleFactura.NConcepto = cont
                            DrDetalleFactura.NArticulo = ExtraeCampo(drv.Item("NArticulo"), , "dd/MM/yy")
                            DrDetalleFactura.Referencia = ExtraeCampo(drv.Item("Referencia"), "", "dd/MM/yy")
                            DrDetalleFactura.Concepto = ExtraeCampo(drv.Item("Concepto"), "", "dd/MM/yy")
                            DrDetalleFactura.Talla = ExtraeCampo(drv.Item("Talla"), "", "dd/MM/yy")
                            DrDetalleFactura.Color = ExtraeCampo(drv.Item("Color"), "", "dd/MM/yy")
                            DrDetalleFactura.Precio = ExtraeCampo(drv.Item("Precio"), , "dd/MM/yy")
                            DrDetalleFactura.Importe = ExtraeCampo(drv.Item("Importe"), , "dd/MM/yy")
                            DrDetalleFactura.ImporteConDto1 = ExtraeCampo(drv.Item("ImporteConDto1"), , "dd/MM/yy")
                            DrDetalleFactura.Dto = ExtraeCampo(drv.Item("Dto"), , "dd/MM/yy")
                            DrDetalleFactura.Dto2 = ExtraeCampo(drv.Item("Dto2"), , "dd/MM/yy")
                            ' The line's IVA type and name are read with the invoice header's
                            ' values passed as the ExtraeCampo default.
                            DrDetalleFactura.NTipoIva = ExtraeCampo(drv.Item("TipoIva"), Me.NTipoIva, "dd/MM/yy")
                            DrDetalleFactura.NombreTipoIva = ExtraeCampo(drv.Item("NombreTipoIva"), Me.NombreTipoIva, "dd/MM/yy")
                            DrDetalleFactura.CodBarras = ExtraeCampo(drv.Item("CodBarras"), "", "dd/MM/yy")
                            DrDetalleFactura.CodBarras2 = ExtraeCampo(drv.Item("CodBarras2"), "", "dd/MM/yy")
                            DrDetalleFactura.ReferenciaCliente = ExtraeCampo(drv.Item("ReferenciaCliente"), "", "dd/MM/yy")
                            DrDetalleFactura.CodBarrasCliente = ExtraeCampo(drv.Item("CodBarrasCliente"), "", "dd/MM/yy")
                            DrDetalleFactura.ReferenciaProveedor = ExtraeCampo(drv.Item("ReferenciaProveedor"), "", "dd/MM/yy")
                            DrDetalleFactura.CodBarrasProveedor = ExtraeCampo(drv.Item("CodBarrasProveedor"), "", "dd/MM/yy")
                            DrDetalleFactura.NMedida = ExtraeCampo(drv.Item("NMedida"), "", "dd/MM/yy")
                            ' CantidadMedida is read with 1 as the default instead of 0.
                            DrDetalleFactura.CantidadMedida = ExtraeCampo(drv.Item("CantidadMedida"), 1, "dd/MM/yy")
                            DrDetalleFactura.NAlbaran = ExtraeCampo(drv.Item("NAlbaran"), "", "dd/MM/yy") 'DEVOLVER Nº ALBARAN HECHO MANUAL
                            DrDetalleFactura.NCliente = ExtraeCampo(drv.Item("NCliente"), "", "dd/MM/yy")
                            DrDetalleFactura.NombreCliente = ExtraeCampo(drv.Item("NombreCliente"), "", "dd/MM/yy")
                            DrDetalleFactura.PorcentajeComision = ExtraeCampo(drv.Item("PorcComision"), , "dd/MM/yy")
                            DrDetalleFactura.ValorComision = ExtraeCampo(drv.Item("ValorComision"), , "dd/MM/yy")
                            DrDetalleFactura.NMotivoDevolucion = ExtraeCampo(drv.Item("NMotivoDevolucion"), , "dd/MM/yy")
                            DrDetalleFactura.ReferenciaMotivoDevolucion = ExtraeCampo(drv.Item("ReferenciaMotivoDevolucion"), , "dd/MM/yy")
                            DrDetalleFactura.NombreMotivoDevolucion = ExtraeCampo(drv.Item("NombreMotivoDevolucion"), "", "dd/MM/yy")
                            DrDetalleFactura.CosteArticulo = ExtraeCampo(drv.Item("Coste"), , "dd/MM/yy")
                            DrDetalleFactura.PrecioTarifa = ExtraeCampo(drv.Item("PrecioTarifa"), 0, "dd/MM/yy")
                            DrDetalleFactura.PrecioOfertaTarifa = ExtraeCampo(drv.Item("PrecioOfertaTarifa"), 0, "dd/MM/yy")
                            DrDetalleFactura.OfertaActivaTarifa = ExtraeCampo(drv.Item("OfertaActivaTarifa"), False, "dd/MM/yy")
                            ' Cleared first, so lines without an article, or without the Intrastat
                            ' module, keep a blank code. When the module is on, the code is looked
                            ' up per article, one query for each line.
                            DrDetalleFactura.CodigoIntrastat = ""
                            If ModuloIntrastat Then
                                If ExtraeCampo(drv.Item("NArticulo"), 0, "dd/MM/yy") > 0 Then
                                    Dim dtCodigoIntrastat As New DataTable
                                    ConsultaSQL("SELECT CodigoIntrastat FROM Articulos WHERE NArticulo='" & ExtraeCampo(drv.Item("NArticulo"), 0, "dd/MM/yy") & "'", dtCodigoIntrastat)
                                    If dtCodigoIntrastat.Rows.Count > 0 Then
                                        DrDetalleFactura.CodigoIntrastat = ExtraeCampo(dtCodigoIntrastat.Rows(0).Item("CodigoIntrastat"), "", "dd/MM/yy")
                                    End If
                                End If
                            End If

                            dtDetalleFactura.AddDetalleFacturaSalidaRow(DrDetalleFactura)
                            cont += 1
                        Next
                    End If
                Next

                ' Called in this order once every heading line, detail line and tasa is in place,
                ' so both routines work on the complete invoice.
                CalcularImportes()
                GenerarVencimientos()
            End If
        End If
    End Sub
#End Region

End Class
