''' <summary>
''' Produces the monthly Intrastat dispatch data from issued invoices and writes it as a text file.
''' GenerarTablaIntrastatFacturacionEmitida reads invoice lines sent to customers in other countries
''' during one month and stops with an error message if any article code, unit weight or country
''' code is missing. It then groups the lines into declaration rows and reconciles each country's
''' amount with the invoice header totals. GenerarArchivoIntrastat takes that table, relying on its
''' column names, and writes one semicolon-separated line per row. Both functions return failure
''' text through the ByRef MensajeError.
''' </summary>
Public Class clsIntrastat

    ''' <summary>
    ''' Returns Nothing when a validation fails; otherwise it returns the grouped table, which has
    ''' no rows when the month has no matching invoice lines. MensajeError is cleared first, so an
    ''' empty message with a non-Nothing result means success. NPaisEmpresa excludes domestic
    ''' customers, and NProvinciaEmpresa is copied as a literal into every output row.
    ''' </summary>
    Public Shared Function GenerarTablaIntrastatFacturacionEmitida(ByVal NPaisEmpresa As String, ByVal NProvinciaEmpresa As String, _
                    ByVal Mes As Integer, ByVal Año As Integer, ByRef MensajeError As String) As DataTable

        Dim TablaFacturacion As New DataTable
        Dim TablaFacturacionFiltrada As DataView
        Dim rLineaTotal As DataRowView
        MensajeError = ""


        ' The month's first and last day are built as day/month/year text, and DaysInMonth handles
        ' the month length, e.g. 29 for February of a leap year.
        Dim FechaInicio As Date = CDate("01/" & Mes.ToString("00") & "/" & Año.ToString)
        Dim FechaFin As Date = CDate(DateTime.DaysInMonth(Año, Mes) & "/" & Mes.ToString("00") & "/" & Año.ToString)

        ' Detail query with one row per invoice line to a foreign customer in the month. It skips
        ' hidden series, matched by the first character of the invoice number, and invoices or
        ' articles flagged out of Intrastat; a null flag counts as included. Net unit weight comes
        ' from the article's measure row with Cantidad=1 for the same size and colour. The amount
        ' applies the invoice's prompt-payment discount, e.g. Importe 200 with DtoPPago 5 gives
        ' 190. This text is reused below as a subquery.
        Dim sSQL As String = "SELECT Facturas.NFactura, ISNULL(Paises.CodigoIntrastat,'') as CodigoIntrastatPaisCliente, " & _
                    "Paises.Nombre as NombrePais, Articulos.NArticulo, Articulos.Referencia, " & _
                    "DetalleFactura.Talla, DetalleFactura.Color, Facturas.NIncotermIntrastat, " & _
                    "Facturas.NNaturalezaTransaccionIntrastat, " & _
                    "Facturas.NModoTransporteIntrastat, Facturas.NPuertoIntrastat, ISNULL(DetalleFactura.CodigoIntrastat,'') as CodigoIntrastatArticulo, " & _
                    "Facturas.NRegimenEstadisticoIntrastat, MA.PesoArticulo as PesoNetoUnidad, " & _
                    "DetalleFactura.Cantidad * DetalleFactura.CantidadMedida as UnidadesSuplementarias, " & _
                    "DetalleFactura.Importe * (1 - (Facturas.DtoPPago/100)) as BaseImponible " & _
        "FROM DetalleFactura INNER JOIN Facturas ON DetalleFactura.NFactura=Facturas.NFactura " & _
        "INNER JOIN SeriesFacturas ON LEFT(DetalleFactura.NFactura,1) = SeriesFacturas.Serie " & _
        "INNER JOIN Articulos ON DetalleFactura.NArticulo=Articulos.NArticulo INNER JOIN Paises ON " & _
        "Facturas.NPaisCliente=Paises.Codigo " & _
        "LEFT OUTER JOIN (SELECT M.NArticulo,M.Talla,M.Color,ISNULL(M.Peso,0) as PesoArticulo " & _
        "FROM MedidasArticulos as M WHERE M.Cantidad=1) as MA ON DetalleFactura.NArticulo=MA.NArticulo AND " & _
        "DetalleFactura.Talla=MA.Talla AND DetalleFactura.Color=MA.Color " & _
        "WHERE ISNULL(SeriesFacturas.OcultarSerie,'0')='0' AND ISNULL(Facturas.IncluirEnIntrastat,'1')='1' AND Facturas.NPaisCliente <> '" & Replace(NPaisEmpresa, "'", "''") & _
        "' AND (Facturas.Fecha BETWEEN '" & SqlFecha(FechaInicio, False) & "' AND '" & SqlFecha(FechaFin, True) & "') " & _
        "AND ISNULL(Articulos.IncluirEnIntrastat, '1')='1' "

        ConsultaSQL(sSQL, TablaFacturacion, -1)

        ' Validation runs only when there are lines; with none, the grouped query below simply
        ' returns an empty table.
        If TablaFacturacion.Rows.Count > 0 Then
            Dim ViewFacturacion As New DataView(TablaFacturacion)

            ' The checks run in this order on the same view, and the first failing one returns
            ' Nothing, so later problems only show up once earlier ones are corrected.
            ViewFacturacion.RowFilter = "CodigoIntrastatArticulo=''"
            If ViewFacturacion.Count > 0 Then
                'Hay artículos sin codigo intrastat asociado en la facturación del período indicado
                Dim TablaArticulos As DataTable = ViewFacturacion.ToTable(True, "Referencia", "NFactura")
                Dim ListaArticulos As String = ""
                For Each rArticulo As DataRow In TablaArticulos.Rows
                    ListaArticulos = ListaArticulos & IIf(ListaArticulos = "", "", "; ") & "Referencia: " & ExtraeCampo(rArticulo.Item("Referencia"), "", "dd/MM/yy") & " Factura: " & ExtraeCampo(rArticulo.Item("NFactura"), "", "dd/MM/yy")
                Next

                MensajeError = "Error generando datos de intrastat: hay artículos sin código intrastat asignados a facturas del periodo indicado. " & _
                    "Revise los artículos y las facturas detallados a continuación." & vbNewLine & _
                    "Artículos sin código intrastat en facturas: " & ListaArticulos & "."
                Return Nothing

            End If

            ' The LEFT JOIN leaves the weight null when the article has no measure row with
            ' Cantidad=1 for that size and colour, and ISNULL treats that the same as a zero
            ' weight.
            ViewFacturacion.RowFilter = "ISNULL(PesoNetoUnidad,0)<=0"
            If ViewFacturacion.Count > 0 Then
                'Hay artículos sin peso unitario asignado
                Dim TablaArticulos As DataTable = ViewFacturacion.ToTable(True, "Referencia")
                Dim ListaArticulos As String = ""
                For Each rArticulo As DataRow In TablaArticulos.Rows
                    ListaArticulos = ListaArticulos & IIf(ListaArticulos = "", "", ", ") & ExtraeCampo(rArticulo.Item("Referencia"), "", "dd/MM/yy")
                Next

                MensajeError = "Error generando datos de intrastat: hay artículos sin peso neto asignado. " & _
                    "Revise el peso indicado para la unidad de medida base de los artículos detallados a continuación." & vbNewLine & _
                    "Artículos sin peso indicado: " & ListaArticulos & "."
                Return Nothing

            End If

            ' Countries are listed by name because their Intrastat code is the value that is
            ' missing.
            ViewFacturacion.RowFilter = "CodigoIntrastatPaisCliente=''"
            If ViewFacturacion.Count > 0 Then
                'Hay paises sin código intrastat asignado
                Dim TablaPaises As DataTable = ViewFacturacion.ToTable(True, "NombrePais")
                Dim ListaPaises As String = ""
                For Each rPais As DataRow In TablaPaises.Rows
                    ListaPaises = ListaPaises & IIf(ListaPaises = "", "", ", ") & ExtraeCampo(rPais.Item("NombrePais"), "", "dd/MM/yy")
                Next

                MensajeError = "Error generando datos de intrastat: hay paises sin código intrastat. Revise los paises detallados a continuación." & vbNewLine & _
                    "Paises sin código intrastat: " & ListaPaises & "."
                Return Nothing

            End If

        End If


        Dim CodigoPaisEmpresa As String = "" 'Ya que no se tiene en cuenta en las importaciones

        TablaFacturacion = New DataTable

        ' Wraps the detail query as T1 and collapses it to one row per combination of country,
        ' incoterm, transaction nature, transport mode, port, commodity code and statistical
        ' regime. Mass is unit weight times supplementary units, summed over the lines.
        ' ValorEstadistico is always emitted empty.
        sSQL = "SELECT T1.CodigoIntrastatPaisCliente as CodigoPaisCliente, '" & Replace(NProvinciaEmpresa, "'", "''") & "' AS CodigoProvinciaEmpresa, " & _
        "T1.NIncotermIntrastat as Incoterm, " & _
        "T1.NNaturalezaTransaccionIntrastat as NaturalezaTransaccion, " & _
        "T1.NModoTransporteIntrastat as ModoTransporte, " & _
        "T1.NPuertoIntrastat as Puerto, T1.CodigoIntrastatArticulo as CodigoMercancia, '" & CodigoPaisEmpresa & "' as CodigoPaisEmpresa, " & _
        "T1.NRegimenEstadisticoIntrastat as RegimenEstadistico, " & _
        "SUM(T1.PesoNetoUnidad * T1.UnidadesSuplementarias) AS MasaNeta, " & _
        "SUM(T1.UnidadesSuplementarias) as UnidadesSuplementarias, " & _
        "SUM(T1.BaseImponible) as ImporteFacturado, " & _
        "'' as ValorEstadistico " & _
        "FROM (" & sSQL & ") as T1 GROUP BY T1.CodigoIntrastatPaisCliente, " & _
        "T1.NIncotermIntrastat, T1.NNaturalezaTransaccionIntrastat, T1.NModoTransporteIntrastat, " & _
        "T1.NPuertoIntrastat, T1.CodigoIntrastatArticulo, " & _
        "T1.NRegimenEstadisticoIntrastat"

        'Ya se comprobó que no había artículos sin peso o unidades asignadas

        ConsultaSQL(sSQL, TablaFacturacion, -1)

        Dim TablaTotales As New DataTable

        ' Per-country target totals come from the invoice headers' BaseImponible under the same
        ' invoice-level filters but without the article-level Intrastat exclusion, so each total
        ' covers every line of each invoice.
        sSQL = "SELECT ISNULL(Paises.CodigoIntrastat,'') as CodigoPaisCliente, " & _
        "SUM(Facturas.BaseImponible) as ImporteFacturado " & _
       "FROM Facturas INNER JOIN SeriesFacturas ON LEFT(Facturas.NFactura,1) = SeriesFacturas.Serie " & _
       "INNER JOIN Paises ON Facturas.NPaisCliente=Paises.Codigo " & _
        "WHERE ISNULL(SeriesFacturas.OcultarSerie,'0')='0' AND ISNULL(Facturas.IncluirEnIntrastat,'1')='1' AND Facturas.NPaisCliente <> '" & Replace(NPaisEmpresa, "'", "''") & _
        "' AND (Facturas.Fecha BETWEEN '" & SqlFecha(FechaInicio, False) & "' AND '" & SqlFecha(FechaFin, True) & "') " & _
        "GROUP BY ISNULL(Paises.CodigoIntrastat,'')"

        ConsultaSQL(sSQL, TablaTotales, -1)

        TablaFacturacionFiltrada = New DataView(TablaFacturacion)

        ' Reconciles each country's grouped amounts with its header total; countries with no
        ' grouped rows are skipped.
        For Each rTotalPais As DataRow In TablaTotales.Rows
            TablaFacturacionFiltrada.RowFilter = "CodigoPaisCliente='" & rTotalPais.Item("CodigoPaisCliente") & "'"
            If TablaFacturacionFiltrada.Count > 0 Then

                Dim BaseImponibleCalculado As Decimal = ExtraeCampo(TablaFacturacion.Compute("SUM(ImporteFacturado)", "CodigoPaisCliente='" & rTotalPais.Item("CodigoPaisCliente") & "'"), 0, "dd/MM/yy")
                Dim BaseImponibleIntrastat As Decimal = ExtraeCampo(rTotalPais.Item("ImporteFacturado"), 0, "dd/MM/yy")

                ' The difference to spread is the header total minus the sum of the grouped, still
                ' unrounded amounts.
                Dim Ajuste As Decimal = BaseImponibleIntrastat - BaseImponibleCalculado

                ' Each row gets a share proportional to its amount and is then rounded to cents.
                ' With a zero calculated total no share is given, and the whole difference lands
                ' on the last row below.
                For Each rLineaTotal In TablaFacturacionFiltrada
                    'Repartimos el error de redondeo entre las diferentes líneas
                    rLineaTotal.Row.Item("ImporteFacturado") = Math.Round(ExtraeCampo(rLineaTotal.Row.Item("ImporteFacturado"), 0, "dd/MM/yy") + If(BaseImponibleCalculado = 0, 0D, (Ajuste * (ExtraeCampo(rLineaTotal.Row.Item("ImporteFacturado"), 0, "dd/MM/yy") / BaseImponibleCalculado))), 2, MidpointRounding.AwayFromZero)
                Next

                'Volvemos a calcular la base imponible
                BaseImponibleCalculado = ExtraeCampo(TablaFacturacion.Compute("SUM(ImporteFacturado)", "CodigoPaisCliente='" & rTotalPais.Item("CodigoPaisCliente") & "'"), 0, "dd/MM/yy")
                Ajuste = BaseImponibleIntrastat - BaseImponibleCalculado

                ' After the loop, rLineaTotal still points at the last filtered row, which absorbs
                ' what rounding left over. For example, three rows of 33.333 against a header of
                ' 100.00 give an Ajuste of 0.001, and each row becomes 33.33. The recomputed sum
                ' of 99.99 leaves 0.01, so the last row ends at 33.34.
                rLineaTotal.Row.Item("ImporteFacturado") += Ajuste
            End If
        Next


        Return TablaFacturacion

    End Function

    ''' <summary>
    ''' Writes Datos to RutaArchivo, one line per row with 13 semicolon-separated fields in a fixed
    ''' order. Returns True only when every row has been written and the stream closed; otherwise it
    ''' returns False with the exception text in MensajeError.
    ''' </summary>
    Public Shared Function GenerarArchivoIntrastat(ByVal RutaArchivo As String, ByVal Datos As DataTable, ByRef MensajeError As String) As Boolean
        GenerarArchivoIntrastat = False
        Try
            Dim StreamEscritura As System.IO.StreamWriter
            MensajeError = ""
            ' False overwrites any existing file instead of appending, and Encoding.Default writes
            ' in the system's default code page.
            StreamEscritura = New System.IO.StreamWriter(RutaArchivo, False, System.Text.Encoding.Default)
            Dim LineaDatos As String
            For Each rFila As DataRow In Datos.Rows
                ' Mass and supplementary units are written with three decimals and the amount with
                ' two, using the current culture's decimal separator; text fields are written as
                ' they come.
                LineaDatos = ExtraeCampo(rFila.Item("CodigoPaisCliente"), "", "dd/MM/yy") & ";" & _
                             ExtraeCampo(rFila.Item("CodigoProvinciaEmpresa"), "", "dd/MM/yy") & ";" & _
                             ExtraeCampo(rFila.Item("Incoterm"), "", "dd/MM/yy") & ";" & _
                             ExtraeCampo(rFila.Item("NaturalezaTransaccion"), "", "dd/MM/yy") & ";" & _
                             ExtraeCampo(rFila.Item("ModoTransporte"), "", "dd/MM/yy") & ";" & _
                             ExtraeCampo(rFila.Item("Puerto"), "", "dd/MM/yy") & ";" & _
                             ExtraeCampo(rFila.Item("CodigoMercancia"), "", "dd/MM/yy") & ";" & _
                             ExtraeCampo(rFila.Item("CodigoPaisEmpresa"), "", "dd/MM/yy") & ";" & _
                             ExtraeCampo(rFila.Item("RegimenEstadistico"), "", "dd/MM/yy") & ";" & _
                             CDec(ExtraeCampo(rFila.Item("MasaNeta"), 0, "dd/MM/yy")).ToString("0.000") & ";" & _
                             CDec(ExtraeCampo(rFila.Item("UnidadesSuplementarias"), 0, "dd/MM/yy")).ToString("0.000") & ";" & _
                             CDec(ExtraeCampo(rFila.Item("ImporteFacturado"), 0, "dd/MM/yy")).ToString("0.00") & ";" & _
                             ExtraeCampo(rFila.Item("ValorEstadistico"), "", "dd/MM/yy")
                StreamEscritura.WriteLine(LineaDatos)
            Next

            StreamEscritura.Close()
            GenerarArchivoIntrastat = True

        Catch e As Exception
            ' Any failure, including a column missing from Datos, ends here with the function
            ' still returning False.
            MensajeError = "Error generando archivo: " & e.Message
        End Try

    End Function

End Class
