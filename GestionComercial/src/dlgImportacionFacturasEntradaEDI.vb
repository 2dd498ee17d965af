''' <summary>
''' Loads EANCOM invoice files from a configured folder into four in-memory tables: invoice headers,
''' detail lines, tax lines and due dates. All four are keyed by a running invoice number. The user
''' then reviews the invoices in a grid, assigns suppliers, deletes them or imports them. Load reads
''' the folder from ConfiguracionEDI, creates its Eliminados, Importados and temp subfolders, and
''' calls CargaFicheros. LeeFichero converts one file into comma-separated segments and walks them,
''' writing a detail line only once the next LIN, UNH or the end of file closes it. Accepting saves
''' each ticked invoice through clsFacturaEntrada in the chosen series and drops its rows; deleting
''' drops them unsaved, and either moves the source file once no invoice from it remains.
''' </summary>
Public Class dlgImportacionFacturasEntradaEDI
    ''' <summary>
    ''' Filled by LeeFichero and read by the accept, delete and supplier handlers. All four tables
    ''' share the NFactura key, so an invoice's header, lines, taxes and due dates are found by
    ''' filtering on the same value the grid row shows.
    ''' </summary>
    Dim dtFacturas As New dsAplicacion.FacturasEDIDataTable
    Dim dtDetalleFac As New dsAplicacion.DetalleFacturaEntradaDataTable
    Dim dtIvaFac As New dsAplicacion.IvaFacturaEDIDataTable
    Dim dtVenc As New dsAplicacion.VencimientosFacturaEDIDataTable

    ''' <summary>
    ''' Root folder read from ConfiguracionEDI. It stays empty when that table has no row, and
    ''' temp.dat and the archive subfolders are built from it.
    ''' </summary>
    Dim directorio As String = ""
    ''' <summary>
    ''' A String set from 1, so it starts as "1". Each NFactura += 1 converts it to a number and
    ''' back, giving "2", "3" and so on across every file read by this dialog. It is the internal
    ''' key, not the supplier's invoice number.
    ''' </summary>
    Dim NFactura As String = 1

    ''' <summary>
    ''' The series combo and column tags are set up before the folder is checked, so they are ready
    ''' even when no files can be loaded.
    ''' </summary>
    Private Sub dlgImportacionFacturasEntradaEDI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        CargarComboSeries()
        AsignarDatostabla()

        Dim Dt As New DataTable
        ConsultaSQL("Select * from ConfiguracionEDI", Dt)
        If Dt.Rows.Count > 0 Then
            ' Only the first configuration row is used.
            directorio = ExtraeCampo(Dt.Rows(0)("RutaFacturasEntrada"), "", "dd/MM/yy")
        End If

        ' With no configuration row the path is empty, and Directory.Exists returns False for an
        ' empty string, so the message is shown and no file is read.
        If Not System.IO.Directory.Exists(directorio) Then
            MsgBox("Debe indicar un directorio valido para la importacion de los pedidos.")
        Else
            CompruebaDirectorios()
            CargaFicheros()
        End If

    End Sub
    ''' <summary>
    ''' Creates each subfolder only if it is missing. Eliminados and Importados are the targets of
    ''' File.Move in the delete and accept handlers.
    ''' </summary>
    Private Sub CompruebaDirectorios()
        If Not System.IO.Directory.Exists(directorio & "\temp") Then
            System.IO.Directory.CreateDirectory(directorio & "\temp")
        End If
        If Not System.IO.Directory.Exists(directorio & "\Eliminados") Then
            System.IO.Directory.CreateDirectory(directorio & "\Eliminados")
        End If
        If Not System.IO.Directory.Exists(directorio & "\Importados") Then
            System.IO.Directory.CreateDirectory(directorio & "\Importados")
        End If
    End Sub
    ''' <summary>
    ''' Each grid column's Tag holds the name of the invoice-header field it shows.
    ''' </summary>
    Private Sub AsignarDatostabla()
        cFecha.Tag = "Fecha"
        cNFactura.Tag = "NFactura"
        cProveedor.Tag = "Proveedor"
        cNProveedor.Tag = "NProveedor"
        cNombreFichero.Tag = "NombreFichero"
    End Sub
    ''' <summary>
    ''' Fills the combo with the Serie column of clsPedidoSalida.CargarTablaSeries. The first series
    ''' is preselected, so the empty-series check in btnAceptar_Click only stops the user when no
    ''' series exist.
    ''' </summary>
    Private Sub CargarComboSeries()
        Dim Dt As New DataTable

        Dt = clsPedidoSalida.CargarTablaSeries
        For Each row As DataRow In Dt.Rows
            cbSerie.Items.Add(row("Serie"))
        Next
        If cbSerie.Items.Count > 0 Then cbSerie.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Parses one EANCOM file into the tables. Segment tags choose the handler. hayLineas separates
    ''' header data (MOA 125, PCD, TAX) from line data: it turns on at the first LIN and off at CNT.
    ''' Line values stay in locals until the line is closed, and header values are written at the
    ''' next UNH or after the loop, always under the current NFactura.
    ''' </summary>
    Private Sub LeeFichero(ByVal fichero As String)
        Dim Fs As IO.FileStream
        Dim contador As Integer = 0
        Dim Errores As String = ""

        Dim converter As clsConvertEANCOMLinkFile = New clsConvertEANCOMLinkFile

        ' The converter writes its output to temp.dat in directorio with "," as the separator. The
        ' reader below opens that same path.
        contador = converter.ConvertEANCOMToLinkFile(fichero, directorio & "/temp.dat", ",", Errores)

        Dim Seg As clsEANCOMSegmentsD96AS3 = New clsEANCOMSegmentsD96AS3

        ' FileMode.Open needs temp.dat to exist and throws otherwise.
        Fs = New IO.FileStream(directorio & "/temp.dat", IO.FileMode.Open)
        Dim sr As IO.StreamReader = New IO.StreamReader(Fs)

        Dim NumeroFactura As Object = ""
        Dim NProveedor As Object = ""
        Dim NombreProveedor As Object = ""
        Dim ProveedorFactura As Object = ""
        Dim FechaFactura As Object = ""
        Dim DescripcionFila As Object = ""
        Dim ReferenciaProveedor As String = ""
        Dim NArticulo As Object = ""
        Dim Talla As Object = ""
        Dim Colores As Object = ""
        Dim NombreIva4 As Object = ""
        Dim IvaDef As String = ""
        Dim CantidadPedida As Decimal = 0
        Dim Precio As Decimal = 0
        Dim DtoPedido As Decimal = 0
        Dim Dto As Decimal = 0
        Dim TipoIva7 As Decimal = 0
        Dim DescuentoGeneral As Decimal = 0
        ' The first UNH only clears this flag. Each later UNH closes the invoice that came before
        ' it.
        Dim primeravez As Boolean = True
        Dim hayLineas As Boolean = False
        Dim NLinea As Integer = 1
        Dim DA As clsDatosArticulo = New clsDatosArticulo
        Dim codIva As Object = ""
        Dim NombreIva As String = ""
        Dim ImporteEncabezado As Decimal = 0
        Dim TipoIva4 As Decimal = 0
        Dim CuotaIva As Decimal = 0
        Dim TotalCuota As Decimal = 0
        Dim TotalFacturaProveedor As Decimal = 0
        Dim TotalFactura As Decimal = 0
        Dim ImporteVencimiento As Decimal = 0
        Dim FechaVencimiento As String = ""
        Dim IvaPredefinido As String = ""
        Dim NombreIvaPredefinido As String = ""

        ' Output parameters of the clsEANCOMSegmentsD96AS3 readers. Only the ones tested below are
        ' used.
        Dim Calificador, Valor As String
        Dim Campo3, Campo4, Campo5, Campo6, Campo7, Campo8, Campo9, Campo10, Campo11, Campo12, Campo13 As String
        Dim Campo14, Campo15, Campo16, Campo17, Campo18, Campo19, Campo20, Campo21, Campo22, Campo23 As String


        Dim TablaIvaDefecto As New DataTable
        ' Each LIN sets IvaDef and NombreIva4 to the predefined tax, kept for a line with no TAX
        ' segment or whose TAX finds no match. If no tax is flagged predefined, they are empty.
        ConsultaSQL("Select NIva,Nombre From TiposIva Where Predefinido='True'", TablaIvaDefecto)
        ' Only the first predefined tax row is taken.
        If TablaIvaDefecto.Rows.Count > 0 Then
            IvaDef = ExtraeCampo(TablaIvaDefecto.Rows(0)("NIva"), "", "dd/MM/yy")
            IvaPredefinido = ExtraeCampo(TablaIvaDefecto.Rows(0)("NIva"), "", "dd/MM/yy")
            NombreIvaPredefinido = ExtraeCampo(TablaIvaDefecto.Rows(0)("Nombre"), "", "dd/MM/yy")

        End If

        Dim contLinea As Integer = 1
        ' Number of the next due date within the current invoice. It is reset at each UNH after
        ' the first.
        Dim Vencimiento As Integer = 1
        Dim Moneda As String = ""
        ' Peek returns -1 at the end of the stream.
        While sr.Peek > -1
            Dim line As String = sr.ReadLine
            If Not line Is Nothing Then
                ' Lines shorter than three characters cannot hold a segment tag, so they are
                ' skipped.
                If Not line.Length < 3 Then
                    Select Case Mid(line, 1, 3)
                        Case "UNH"
                            ' Trace for a file with two messages. The first UNH only clears
                            ' primeravez. The second UNH writes the pending line and header "1",
                            ' and NFactura becomes "2". After the loop, header "2" is written.
                            If Not primeravez Then
                                If DescripcionFila <> "" Then
                                    ' DtoPedido holds the net line amount, not the discount
                                    ' itself. For example, price 10, quantity 3 and Dto 20 give 30
                                    ' × 0.8 = 24.
                                    DtoPedido = Precio * CantidadPedida * (1 - (Dto / 100))
                                    dtDetalleFac.AddDetalleFacturaEntradaRow(NLinea, CInt(NArticulo), DA.Referencia, CStr(DescripcionFila), Talla, Colores, CantidadPedida, Precio, DtoPedido, Dto, DA.Compraventa, IvaDef, NombreIva4, 1, "", DA.CodBarras, DA.CodBarras2, "", "", DA.ReferenciaProveedor, DA.CodBarrasProveedor, DA.NMedidaCompraDefecto, DA.CantidadMedidaCompraDefecto, ReferenciaProveedor, NFactura)
                                    NLinea += 1
                                End If
                                ' TotalFactura is the sum of this invoice's header MOA 125
                                ' amounts. CDate needs a DTM 137 to have filled FechaFactura,
                                ' because an empty value does not convert. The supplier and date
                                ' are not reset below, so they carry into the next invoice unless
                                ' overwritten.
                                dtFacturas.AddFacturasEDIRow(NFactura, NombreProveedor, CDate(FechaFactura), ProveedorFactura, fichero, CDbl(TotalFactura), 0, "", "", 0, 0, Moneda, DescuentoGeneral)
                                NLinea = 1
                                NFactura += 1
                                ReferenciaProveedor = ""
                                FechaVencimiento = ""
                                Vencimiento = 1
                                TotalCuota = 0
                                DescuentoGeneral = 0
                                TotalFactura = 0
                                DescripcionFila = ""
                            Else
                                primeravez = False
                            End If
                        Case "DTM"
                            Seg.SegmentDTMRead(line, ",", Calificador, Valor, Campo3)
                            Select Case Calificador
                                Case "137" ' Fecha Factura
                                    ' Valor arrives as YYYYMMDD. Characters 7-8, 5-6 and 1-4 are
                                    ' joined into DD/MM/YYYY for the CDate calls that build header
                                    ' rows.
                                    FechaFactura = Mid(Valor, 7, 2) & "/" & Mid(Valor, 5, 2) & "/" & Mid(Valor, 1, 4)
                                Case "13" ' Fecha Vencimiento
                                    ' A due date is kept only if IsDate accepts Valor as it
                                    ' stands. Unlike 137 it is not reordered, and an invalid date
                                    ' leaves the previous value in place.
                                    If IsDate(Valor) Then
                                        FechaVencimiento = Valor
                                    End If
                            End Select

                        Case "NAD"
                            Seg.SegmentNADRead(line, ",", Calificador, Valor, Campo3, Campo4, Campo5, Campo6, Campo7, Campo8, Campo9, Campo10, Campo11, Campo12, Campo13, Campo14, Campo15, Campo16, Campo17, Campo18, Campo19, Campo20, Campo21, Campo22, Campo23)
                            Select Case Calificador
                                ' The party code is matched against Proveedores.GLN_EDI, with
                                ' single quotes doubled for the SQL literal. ProveedorFactura is
                                ' also passed to every later article lookup, so this NAD needs to
                                ' come before the LINs for supplier-specific matching. With no
                                ' match the supplier stays empty until AsignarProveedor sets one.
                                Case "BY"  'Si llega el BY
                                    NProveedor = Valor
                                    Dim Dtp As New DataTable
                                    ConsultaSQL("Select * from Proveedores Where GLN_EDI='" & Replace(CStr(NProveedor), "'", "''") & "'", Dtp)
                                    If Dtp.Rows.Count > 0 Then
                                        ProveedorFactura = ExtraeCampo(Dtp.Rows(0)("NProveedor"), "", "dd/MM/yy")
                                        NombreProveedor = ExtraeCampo(Dtp.Rows(0)("Nombre"), "", "dd/MM/yy")
                                    Else
                                        ProveedorFactura = ""
                                        NombreProveedor = ""
                                    End If
                                Case "SU"  'Si llega el SU
                                    NumeroFactura = Valor
                            End Select
                        Case "LIN"
                            ' Any LIN puts later MOA, PCD and TAX segments in line mode until a
                            ' CNT.
                            hayLineas = True
                            ' A non-empty description means a previous line is still open, so it
                            ' is written before this LIN's values replace it.
                            If DescripcionFila <> "" Then
                                DtoPedido = Precio * CantidadPedida * (1 - (Dto / 100))
                                dtDetalleFac.AddDetalleFacturaEntradaRow(NLinea, CInt(NArticulo), DA.Referencia, CStr(DescripcionFila), Talla, Colores, CantidadPedida, Precio, DtoPedido, Dto, DA.Compraventa, IvaDef, NombreIva4, 1, "", DA.CodBarras, DA.CodBarras2, "", "", DA.ReferenciaProveedor, DA.CodBarrasProveedor, DA.NMedidaCompraDefecto, DA.CantidadMedidaCompraDefecto, ReferenciaProveedor, NFactura)
                                NLinea += 1
                            End If
                            ' A line's discount, price and tax come from its own PCD, PRI and TAX, so a
                            ' line without them has no discount or price, and the predefined tax.
                            Dto = 0
                            Precio = 0
                            IvaDef = IvaPredefinido
                            NombreIva4 = NombreIvaPredefinido
                            Seg.SegmentLINRead(line, ",", Calificador, Valor, Campo3, Campo4, Campo5, Campo6, Campo7, Campo8, Campo9, Campo10)
                            ' Campo3 holds the LIN item code. It is looked up as an exact barcode
                            ' in CodBarras first, then in CodBarras2, each time for
                            ' ProveedorFactura. When nothing matches, the line is still written
                            ' with article 0, no size or colour, and the raw code as its
                            ' description.
                            DA.CargarDatosDesdeColumna(Campo3, clsDatosArticulo.ColumnasDatos.CodBarras, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", ProveedorFactura, "", False, "", "")
                            If DA.NArticulo <> 0 Then
                                NArticulo = DA.NArticulo
                                Talla = DA.Talla
                                Colores = DA.Color
                                DescripcionFila = DA.Nombre
                            Else
                                DA.CargarDatosDesdeColumna(Campo3, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", ProveedorFactura, "", False, "", "")
                                If DA.NArticulo <> 0 Then
                                    NArticulo = DA.NArticulo
                                    Talla = DA.Talla
                                    Colores = DA.Color
                                    DescripcionFila = DA.Nombre
                                Else
                                    DA.CargarDatosDesdeColumna(Campo3, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.Identica, "", "", "", "", "", ProveedorFactura, "", False, "", "")
                                    If DA.NArticulo <> 0 Then
                                        NArticulo = DA.NArticulo
                                        Talla = DA.Talla
                                        Colores = DA.Color
                                        DescripcionFila = DA.Nombre
                                    Else
                                        NArticulo = 0
                                        Talla = ""
                                        Colores = ""
                                        DescripcionFila = Campo3
                                    End If
                                End If
                            End If
                        ' Quantity 47 replaces the amount and 61 subtracts returns from it, so a
                        ' 61 only counts after its 47. For example, 47 = 10 then 61 = 2 gives 8.
                        ' The dot is swapped for a comma before the implicit Decimal conversion,
                        ' which uses the current culture.
                        Case "QTY"
                            Seg.SegmentQTYRead(line, ",", Calificador, Valor, Campo3)
                            Select Case Calificador
                                Case "47" ' Cantidad
                                    If IsNumeric(Valor) Then
                                        CantidadPedida = Replace(Valor, ".", ",")
                                    Else
                                        CantidadPedida = 0
                                    End If
                                Case "61" ' Devueltas
                                    If IsNumeric(Valor) Then
                                        CantidadPedida -= Replace(Valor, ".", ",")
                                    End If
                            End Select
                        Case "MOA"
                            Seg.SegmentMOARead(line, ",", Calificador, Valor, Campo3, Campo4, Campo5)
                            ' In header mode only qualifier 125 has an effect. It adds to
                            ' TotalFactura and is kept in ImporteEncabezado as the base for the
                            ' next header TAX, so each TAX must follow its own MOA 125. In line
                            ' mode only 23 is used, as a due-date amount.
                            If Not hayLineas Then
                                Select Case Calificador
                                    Case "125"  'Ojo puede haber mas Tag "125"
                                        If IsNumeric(Valor) Then ' Importe Pedido
                                            ImporteEncabezado = Replace(Valor, ".", ",")
                                            TotalFactura = TotalFactura + ImporteEncabezado
                                        Else
                                            ImporteEncabezado = 0
                                        End If
                                    Case "124" 'Ojo puede haber mas Tag "124"

                                End Select
                            Else
                                Select Case Calificador
                                    Case "23"
                                        If IsNumeric(Valor) Then 'Importe Vencimiento
                                            ImporteVencimiento = Replace(Valor, ".", ",")


                                            ' A due-date row is added only when a valid DTM 13
                                            ' date was seen. Its number then advances, so several
                                            ' MOA 23 segments after one date give rows numbered 1,
                                            ' 2 and so on with the same date.
                                            If IsDate(FechaVencimiento) Then
                                                dtVenc.AddVencimientosFacturaEDIRow(NFactura, Vencimiento, CDate(FechaVencimiento), ImporteVencimiento, "", 3, 1)
                                                Vencimiento += 1
                                            End If

                                        End If
                                End Select
                            End If
                        ' Only price qualifier AAB is used. A non-numeric value sets the price to
                        ' 0.
                        Case "PRI"
                            Seg.SegmentPRIRead(line, ",", Calificador, Valor, Campo3, Campo4, Campo5, Campo6, Campo7)
                            Select Case Calificador
                                Case "AAB"
                                    If IsNumeric(Valor) Then ' Precio
                                        Precio = Replace(Valor, ".", ",")
                                    Else
                                        Precio = 0
                                    End If
                            End Select
                        Case "PCD"
                            Seg.SegmentPCDRead(line, ",", Calificador, Valor, Campo3, Campo4, Campo5)
                            ' Before the lines (or after CNT) the percentage is the invoice's
                            ' general discount, stored on the header. After a LIN it is that
                            ' line's discount.
                            If Not hayLineas Then
                                If IsNumeric(Valor) Then ' % Descuento General
                                    DescuentoGeneral = Replace(Valor, ".", ",")
                                Else
                                    DescuentoGeneral = 0
                                End If
                            Else
                                If IsNumeric(Valor) Then ' % Descuento
                                    Dto = Replace(Valor, ".", ",")
                                Else
                                    Dto = 0
                                End If
                            End If
                        Case "TAX"
                            Seg.SegmentTAXRead(line, ",", Calificador, Valor, Campo3, Campo4, Campo5, Campo6, Campo7, Campo8, Campo9, Campo10, Campo11, Campo12, Campo13, Campo14, Campo15, Campo16, Campo17, Campo19)
                            Select Case Calificador
                                ' The rate is read from Campo13. If it is not numeric, TipoIva7 or
                                ' TipoIva4 keeps the rate from the previous TAX segment.
                                Case "7"
                                    If hayLineas Then
                                        If IsNumeric(Campo13) Then
                                            TipoIva7 = Replace(Campo13, ".", ",")
                                        End If

                                        Dim TablaIva7 As New DataTable
                                        ' The rate is written with a decimal point, as SQL reads
                                        ' numbers. With no match, the tax of the article loaded by
                                        ' the last LIN is used. Failing that, IvaDef keeps the
                                        ' predefined tax that the LIN set.
                                        ConsultaSQL("Select NIva,Nombre From TiposIva Where Valor='" & Replace(TipoIva7, ",", ".") & "'", TablaIva7)
                                        If TablaIva7.Rows.Count > 0 Then
                                            IvaDef = ExtraeCampo(TablaIva7.Rows(0)("NIva"), "", "dd/MM/yy")
                                            NombreIva4 = ExtraeCampo(TablaIva7.Rows(0)("Nombre"), "", "dd/MM/yy")
                                        Else
                                            ' The article's own tax is used only when the last
                                            ' lookup gave it a TipoIVA. Its name is then read from
                                            ' TiposIva.
                                            If DA.TipoIVA <> "" Then
                                                IvaDef = DA.NIVA
                                                ConsultaSQL("Select NIva,Nombre From TiposIva Where NIva='" & IvaDef & "'", TablaIva7)
                                                If TablaIva7.Rows.Count > 0 Then
                                                    NombreIva4 = ExtraeCampo(TablaIva7.Rows(0)("Nombre"), "", "dd/MM/yy")
                                                End If
                                            End If
                                        End If
                                    Else
                                        ' In header mode the rate makes one tax row for the
                                        ' invoice, with the preceding MOA 125 amount as its base.
                                        If IsNumeric(Campo13) Then
                                            TipoIva4 = Replace(Campo13, ".", ",")
                                        End If

                                        Dim TablaIva4 As New DataTable
                                        ConsultaSQL("Select NIva,Nombre From TiposIva Where Valor='" & Replace(TipoIva4, ",", ".") & "'", TablaIva4)
                                        If TablaIva4.Rows.Count > 0 Then
                                            codIva = ExtraeCampo(TablaIva4.Rows(0)("NIva"), "", "dd/MM/yy")
                                            NombreIva = ExtraeCampo(TablaIva4.Rows(0)("Nombre"), "", "dd/MM/yy")
                                        Else
                                            NombreIva = ""
                                            ' With no rate match, codIva becomes the predefined
                                            ' tax only when the last article has a TipoIVA.
                                            ' Otherwise it keeps the code from the previous header
                                            ' TAX.
                                            If DA.TipoIVA <> "" Then
                                                codIva = IvaPredefinido
                                            End If
                                        End If
                                        ' The tax amount is base × rate / 100, formatted with
                                        ' Aplicacion.Decimales.DecimCompra. For example, a base of
                                        ' 200 at rate 10 gives 20, and the row stores base 200,
                                        ' tax 20 and total 220.
                                        CuotaIva = Format((ImporteEncabezado * TipoIva4 / 100), Aplicacion.Decimales.DecimCompra)
                                        TotalCuota = TotalCuota + CuotaIva

                                        dtIvaFac.AddIvaFacturaEDIRow(NFactura, codIva, NombreIva, ImporteEncabezado, CuotaIva, 0, ImporteEncabezado + CuotaIva)
                                    End If
                            End Select
                        Case "RFF"
                            Seg.SegmentRFFRead(line, ",", Calificador, Valor, Campo3, Campo4)
                            Select Case Calificador
                                Case "DQ"
                                    ' The DQ reference goes onto every detail line written after
                                    ' it until the next UNH clears it.
                                    ReferenciaProveedor = Valor
                            End Select
                        Case "CNT"
                            ' After CNT, the MOA, PCD and TAX segments are read as header data
                            ' again.
                            hayLineas = False
                    End Select
                End If
            End If
            contLinea += 1
        End While
        ' Closing the stream also closes its reader. The last message is written below because no
        ' UNH follows it.
        Fs.Close()
        If DescripcionFila <> "" Then
            DtoPedido = Precio * CantidadPedida * (1 - (Dto / 100))
            dtDetalleFac.AddDetalleFacturaEntradaRow(NLinea, CInt(NArticulo), DA.Referencia, CStr(DescripcionFila), Talla, Colores, CantidadPedida, Precio, DtoPedido, Dto, DA.Compraventa, IvaDef, NombreIva4, 1, "", DA.CodBarras, DA.CodBarras2, "", "", DA.ReferenciaProveedor, DA.CodBarrasProveedor, DA.NMedidaCompraDefecto, DA.CantidadMedidaCompraDefecto, ReferenciaProveedor, NFactura)
        End If

        ' Runs on every call, so each file read adds at least one header row, even if it has no
        ' UNH.
        dtFacturas.AddFacturasEDIRow(NFactura, NombreProveedor, CDate(FechaFactura), ProveedorFactura, fichero, CDbl(TotalFactura), 0, "", "", 0, 0, Moneda, DescuentoGeneral)
        NFactura += 1
    End Sub

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Needs a series and at least one ticked row. Then it saves every ticked row not yet marked
    ''' IMPORTADO.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        Dim Lineas As Boolean = False
        If cbSerie.Text = "" Then
            MsgBox("Debe elegir una serie", MsgBoxStyle.Information)
            Exit Sub
        End If
        For Each fila As DataGridViewRow In TablaFacturas.Rows
            If fila.Cells(cSeleccion2.Index).Value = True Then
                Lineas = True
            End If

        Next

        If Not Lineas Then
            MsgBox("Debe elegir alguna factura a importar", MsgBoxStyle.Information)
        Else
            Dim Resul As String
            ' The maximum counts all rows, but the bar only advances for invoices that reach
            ' saving.
            BarraProg.Maximum = TablaFacturas.Rows.Count
            BarraProg.Value = 0

            For Each fila As DataGridViewRow In TablaFacturas.Rows

                ' The IMPORTADO tag set after a successful save makes a second press skip that
                ' row.
                If (fila.Cells(cSeleccion2.Index).Value = True) And Not CStr(fila.Tag) = "IMPORTADO" Then

                    ' An invoice is saved only if it has a header, detail lines and tax rows. A
                    ' missing header or missing tax rows skip it without a message, while missing
                    ' lines show one.
                    Dim DvMaestro As New DataView(dtFacturas, "NFactura='" & fila.Cells(cNFactura.Name).Value & "'", "", DataViewRowState.CurrentRows)
                    If DvMaestro.ToTable.Rows.Count > 0 Then
                        Dim DvDetalle As New DataView(dtDetalleFac, "NFactura='" & fila.Cells(cNFactura.Name).Value & "'", "", DataViewRowState.CurrentRows)
                        If DvDetalle.ToTable.Rows.Count > 0 Then
                            Dim DvIva As New DataView(dtIvaFac, "NFactura='" & fila.Cells(cNFactura.Name).Value & "'", "", DataViewRowState.CurrentRows)
                            If DvIva.ToTable.Rows.Count > 0 Then
                                BarraProg.Value += 1
                                ' Built from the header row, the filtered detail and tax tables,
                                ' and the chosen series. Any supplier set through AsignarProveedor
                                ' is already in the header row.
                                Dim factura As New clsFacturaEntrada(DvMaestro.Item(0).Row, DvDetalle.ToTable, DvIva.ToTable, cbSerie.Text, False)

                                'Comprobamos si nos da error el guardar el pedido
                                factura.Guardar(Resul)
                                ' A non-empty Resul means the save failed. The row turns salmon
                                ' and keeps its data, so it can be retried.
                                If Resul <> "" Then
                                    'Si nos da error el Guardar mostramos el mensaje con el error.
                                    MsgBox("Se ha producido un error al guardar el pedido '" & fila.Cells(cNFactura.Index).Value & "'." & vbCrLf & Resul)
                                    fila.DefaultCellStyle.BackColor = Color.LightSalmon
                                Else
                                    'Si no nos da error el Guardar  eliminamos el Pedido de las tablas temporales
                                    Dim DvFac As New DataView(dtFacturas, "NFactura='" & fila.Cells(cNFactura.Name).Value & "'", "", DataViewRowState.CurrentRows)
                                    If DvFac.ToTable.Rows.Count > 0 Then
                                        dtFacturas.RemoveFacturasEDIRow(DvFac(0).Row)
                                    End If

                                    DvFac = New DataView(dtDetalleFac, "NFactura='" & fila.Cells(cNFactura.Name).Value & "'", "", DataViewRowState.CurrentRows)
                                    ' ToTable runs again on each pass and the view reflects each
                                    ' removal, so the loop ends once no detail row has this key.
                                    While DvFac.ToTable.Rows.Count > 0
                                        dtDetalleFac.RemoveDetalleFacturaEntradaRow(DvFac(0).Row)
                                    End While


                                    If System.IO.Directory.Exists(directorio) Then
                                        Dim NombreFichero As String = fila.Cells("cNombreFichero").Value
                                        ' Several invoices can come from one file. It is moved
                                        ' only once no invoice read from it remains. The archived name is "Import_",
                                        ' then a dd-MM-yyyy-HH-mm timestamp, then the original
                                        ' file name.
                                        If System.IO.File.Exists(NombreFichero) AndAlso New DataView(dtFacturas, "NombreFichero='" & Replace(NombreFichero, "'", "''") & "'", "", DataViewRowState.CurrentRows).Count = 0 Then
                                            System.IO.File.Move(NombreFichero, directorio & "\Importados\Import_" & Format(Now, "dd-MM-yyyy-HH-mm") & "_" & NombreFichero.Split("\"c)(NombreFichero.Split("\"c).Length - 1))
                                        End If
                                    End If

                                    ' Green marks a saved invoice. Its grid row stays visible,
                                    ' unlike one that is deleted.
                                    fila.Tag = "IMPORTADO"
                                    fila.DefaultCellStyle.BackColor = Color.LightGreen
                                End If

                            End If
                        Else
                            MsgBox("La factura " & fila.Cells(cNFactura.Index).Value & " no contiene ninguna fila para importar.")
                        End If
                    End If
                End If
            Next
            ' Shown after every pass, even when some saves failed or some invoices were skipped.
            MsgBox("Facturas importadas correctamente.")
        End If

    End Sub

    ''' <summary>
    ''' Ticks every row. Rows tagged IMPORTADO are still skipped when accepting.
    ''' </summary>
    Private Sub btnSeleccionarTodo2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSeleccionarTodo2.Click
        For Each fila As DataGridViewRow In TablaFacturas.Rows
            fila.Cells(cSeleccion2.Index).Value = True
        Next
    End Sub

    Private Sub TablaFacturas_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaFacturas.CellClick
        ' The header row gives RowIndex -1, so clicks on it are ignored.
        If e.RowIndex >= 0 And e.ColumnIndex >= 0 Then
            Select Case e.ColumnIndex
                Case cMostrar.Index
                    MostrarFacturaPDA(e.RowIndex)
                Case cEliminar.Index
                    EliminarFacturaPDA(e.RowIndex)
                Case cAsignarProveedor.Index
                    ' Opens the supplier finder. Code and name are applied only when it closes
                    ' with OK.
                    Dim dlg As New dlgBuscador
                    dlg.Owner = Me
                    dlg.TipoBuscador = dlgBuscador.Buscadores.Proveedores
                    If dlg.ShowDialog = Windows.Forms.DialogResult.OK Then
                        AsignarProveedor(e.RowIndex, dlg.Codigo, dlg.Nombre)
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Writes the chosen supplier into the invoice's header row, which clsFacturaEntrada later
    ''' reads, and into the grid cells. Errors are shown rather than raised.
    ''' </summary>
    Private Sub AsignarProveedor(ByVal IndiceFila As Integer, ByVal NProveedor As String, ByVal Proveedor As String)
        Dim fila As DataGridViewRow = TablaFacturas.Rows(IndiceFila)
        Dim ds As New DataSet

        Try
            Dim DvMaestro As New DataView(dtFacturas, "NFactura='" & TablaFacturas.Rows(IndiceFila).Cells(cNFactura.Name).Value & "'", "", DataViewRowState.CurrentRows)
            If DvMaestro.ToTable.Rows.Count > 0 Then
                DvMaestro.Item(0).Row("NProveedor") = NProveedor
                DvMaestro.Item(0).Row("Proveedor") = Proveedor
            End If

            fila.Cells(cNProveedor.Name).Value = NProveedor
            fila.Cells(cProveedor.Name).Value = Proveedor

        Catch ex As Exception
            MsgBox("Error al cambiar de cliente. " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    Private Sub MostrarFacturaPDA(ByVal IndiceFila As Integer)
        Dim fila As DataGridViewRow = TablaFacturas.Rows(IndiceFila)
        Try
        Catch ex As Exception
            MsgBox("Error cargando el pedido. " & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' After confirmation, removes the invoice's header and detail rows without saving anything. It
    ''' then archives the source file under Eliminados with the Elim_ prefix and the same timestamp
    ''' pattern used for imports.
    ''' </summary>
    Private Sub EliminarFacturaPDA(ByVal IndiceFila As Integer)

        If MsgBox("¿Está seguro de eliminar la factura y pasarla al historial como eliminada?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            Dim fila As DataGridViewRow = TablaFacturas.Rows(IndiceFila)
            Dim DvFac As New DataView(dtFacturas, "NFactura='" & TablaFacturas.Rows(IndiceFila).Cells(cNFactura.Name).Value & "'", "", DataViewRowState.CurrentRows)
            If DvFac.ToTable.Rows.Count > 0 Then
                dtFacturas.RemoveFacturasEDIRow(DvFac(0).Row)
            End If
            DvFac = New DataView(dtDetalleFac, "NFactura='" & TablaFacturas.Rows(IndiceFila).Cells(cNFactura.Name).Value & "'", "", DataViewRowState.CurrentRows)
            While DvFac.ToTable.Rows.Count > 0
                dtDetalleFac.RemoveDetalleFacturaEntradaRow(DvFac(0).Row)
            End While

            If System.IO.Directory.Exists(directorio) Then
                Dim NombreFichero As String = fila.Cells("cNombreFichero").Value
                ' The file is moved only once no invoice read from it remains.
                If System.IO.File.Exists(NombreFichero) AndAlso New DataView(dtFacturas, "NombreFichero='" & Replace(NombreFichero, "'", "''") & "'", "", DataViewRowState.CurrentRows).Count = 0 Then
                    System.IO.File.Move(NombreFichero, directorio & "\Eliminados\Elim_" & Format(Now, "dd-MM-yyyy-HH-mm") & "_" & NombreFichero.Split("\"c)(NombreFichero.Split("\"c).Length - 1))
                End If
            End If
            ' The grid row is removed along with its data, whether or not its file was moved.
            TablaFacturas.Rows.Remove(fila)

        End If
    End Sub

    Private Sub TablaFacturas_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TablaFacturas.CellContentClick

    End Sub

    ''' <summary>
    ''' Opens the supplier maintenance form modally and maximized.
    ''' </summary>
    Private Sub btnClientes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClientes.Click
        Dim frm As New frmProveedores
        frm.Owner = Me
        frm.WindowState = FormWindowState.Maximized
        frm.ShowDialog()
    End Sub
End Class
