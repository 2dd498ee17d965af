Imports System.IO
Imports System.Windows.Forms
Imports GestionComercial

' EDI: an issued invoice goes out as an EANCOM INVOIC D96A file (clsFacturaSalida.GenerarFacturaEDI, as
' frmFacturas' "Facturas EDI" button calls it), written segment by segment by clsGeneraFactura and the
' clsEANCOMSegments classes.
Public Class EDITests

    ''' <summary>
    ''' Each test instance gets its own folder, named from a new GUID in "N" format (32 hex digits,
    ''' no hyphens). The file searches below can therefore expect exactly one matching file.
    ''' </summary>
    Private ReadOnly Carpeta As String = Path.Combine(Path.GetTempPath(), "edi_" & Guid.NewGuid().ToString("N"))

    ''' <summary>
    ''' Runs before every test. It prepares the database, makes sure an application object exists,
    ''' sets the current operator, creates the folder and resets the EDI configuration to one row.
    ''' It then loads the customer, article and invoice that the outgoing-invoice test reads.
    ''' </summary>
    Public Sub New()
        BaseDatosPruebas.Preparar()
        ' The object is created only when absent, so one left by an earlier test is reused.
        If ModuloComun.Aplicacion Is Nothing Then ModuloComun.Aplicacion = New clsAplicacion
        ' The operator logged in at the start (admin, the first start's operator).
        Module1.NOperarioActual = "1"
        Directory.CreateDirectory(Carpeta)
        ' Clearing the table first leaves exactly one configuration row. The tests' UPDATEs have
        ' no WHERE clause and assert that exactly 1 row was affected, so a second row would fail
        ' them.
        ModuloComun.EjecutaSQL("DELETE FROM ConfiguracionEDI")
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO ConfiguracionEDI (GLN, RutaFacturasSalida) VALUES (@GLN, @Ruta)", False,
            {New SqlClient.SqlParameter("@GLN", "8400000000017"), New SqlClient.SqlParameter("@Ruta", Carpeta)}))
        DatosFacturasPruebas.Cliente("002101", "Hipermercados Sur", "4300002101", "001", "8400000000024")
        DatosFacturasPruebas.Articulo(92101, "TOA-01", "Toalla", "63026000", 0.4D)
        ' The invoice has one line of 3 units at 8.00 of the article created above. These are the
        ' figures the EDI totals are checked against.
        DatosFacturasPruebas.Factura("Z262101", "002101", "001", New Date(2026, 11, 20), 92101, "TOA-01", "63026000", 3, 8D)
    End Sub

    <Fact>
    Public Sub UnaFacturaSaleComoMensajeINVOICD96A()
        ' The file name carries the invoice number after FACTURA_, and the wildcard leaves the
        ' rest of the name open. Because the folder is fresh, Single proves that one call writes
        ' one file.
        clsFacturaSalida.GenerarFacturaEDI("Z262101")
        Dim Ficheros = Directory.GetFiles(Carpeta, "FACTURA_Z262101_*.edi")
        Assert.Single(Ficheros)
        ' The apostrophe is the segment terminator. RemoveEmptyEntries drops the empty piece after
        ' the final terminator, and Trim removes any line breaks between segments.
        Dim Segmentos = File.ReadAllText(Ficheros(0)).Split({"'"c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) s.Trim()).ToList()
        ' Returns the text before the first "+", which is the segment tag. For example,
        ' "UNB+UNOA:2+..." gives "UNB".
        Dim Etiqueta = Function(s As String) s.Split("+"c)(0)
        ' First throws when no segment has the tag, so a missing segment fails the test here
        ' instead of producing a null.
        Dim Primero = Function(tag As String) Segmentos.First(Function(s) Etiqueta(s) = tag)

        ' Envelope: interchange from the seller's GLN to the buyer's, one INVOIC D96A message (EAN008).
        Dim UNB = Primero("UNB").Split("+"c)
        ' UNB elements by position: 1 is the syntax identifier, 2 the sender and 3 the recipient.
        ' Each party's GLN carries the code qualifier 14.
        Assert.Equal("UNOA:2", UNB(1))
        Assert.Equal("8400000000017:14", UNB(2))
        Assert.Equal("8400000000024:14", UNB(3))
        ' The message reference is 1, and the full message identifier must match exactly,
        ' including the EAN008 association code.
        Assert.Equal("UNH+1+INVOIC:D:96A:UN:EAN008", Primero("UNH"))
        ' 380 is the UN/EDIFACT document code for a commercial invoice. The invoice number follows
        ' it as the second element.
        Assert.StartsWith("BGM+380+Z262101", Primero("BGM"))
        Assert.Contains(Segmentos, Function(s) s.StartsWith("NAD+SU+8400000000017"))
        Assert.Contains(Segmentos, Function(s) s.StartsWith("NAD+BY+8400000000024"))
        ' One line: 3 x 8.00 = 24.00, and the invoice total 29.04 (24.00 + 21% VAT 5.04).
        Assert.Single(Segmentos.Where(Function(s) Etiqueta(s) = "LIN"))
        ' Qualifier 47 is the invoiced quantity, and the 3 comes from the invoice line.
        Assert.Contains(Segmentos, Function(s) s.StartsWith("QTY+47:3"))
        ' These checks are loose on purpose: any MOA containing the amount passes. The figures are
        ' 3 × 8.00 = 24.00 and 24.00 × 0.21 = 5.04, so the total is 29.04.
        Assert.Contains(Segmentos, Function(s) s.StartsWith("MOA+") AndAlso s.Contains("24.00"))
        Assert.Contains(Segmentos, Function(s) s.StartsWith("MOA+") AndAlso s.Contains("29.04"))
        ' The lines' total (MOA 79) is their sum, not the invoice total.
        Assert.Contains("MOA+79:24.00", Segmentos)
        ' The VAT rate of the line and of the invoice, with the decimal point the UNA segment announces.
        Assert.Contains("TAX+7+IVA+++:::21.00", Segmentos)
        ' The invoice-level TAX has no "IVA" text, yet keeps the empty third and fourth elements
        ' as bare "+" signs. The rate stays in the fourth component of the fifth element, after
        ' ":::".
        Assert.Contains("TAX+7++++:::21.00", Segmentos)

        ' UNT counts the segments from UNH to UNT inclusive; UNZ closes one message with the UNB reference.
        Dim iUNH = Segmentos.FindIndex(Function(s) Etiqueta(s) = "UNH")
        ' If UNH sits at index 2 and UNT at index 20, then UNT must state 19 segments. Segments
        ' before UNH, such as UNA and UNB, are not counted.
        Dim iUNT = Segmentos.FindIndex(Function(s) Etiqueta(s) = "UNT")
        Dim UNT = Segmentos(iUNT).Split("+"c)
        Assert.Equal(CStr(iUNT - iUNH + 1), UNT(1))
        ' The UNT's second element repeats the message reference that UNH opened with.
        Assert.Equal("1", UNT(2))
        ' UNB(5) is the interchange control reference, after the date and time in element 4. UNZ
        ' must repeat it and count the one message, and it must be the last segment in the file.
        Assert.Equal("UNZ+1+" & UNB(5), Segmentos.Last())
    End Sub
    ''' <summary>The text the program's segment class writes (CreateDocument, the segment, then the UNZ that closes the file).</summary>
    Private Function SegmentoEscrito(Segmentos As Object, Escribir As Action) As String
        ' Every call writes the same segmento.edi in this test's folder. The callers compare the
        ' whole file with one segment, so CreateDocument and an UNZ with empty arguments are
        ' expected to add no text of their own.
        Dim Fichero = Path.Combine(Carpeta, "segmento.edi")
        ' Segmentos is typed Object, so these calls are bound at run time. That lets one helper
        ' serve both the D96A and the D01B segment classes, which share these member names.
        Segmentos.CreateDocument(Fichero)
        Try
            Escribir()
        Finally
            ' UNZ runs in Finally, so the document is closed even when the segment write throws.
            ' The file is read only after this close.
            Segmentos.SegmentUNZWrite("", "")
        End Try
        Return File.ReadAllText(Fichero)
    End Function
    <Fact>
    Public Sub UnSegmentoTAXD96ALlevaCadaElementoEnSuSitio()
        ' Tax type 7, VAT, at 21.00: the rate in the fifth element's fourth component, one "+" between elements.
        Dim Seg As New clsEANCOMSegmentsD96AS3
        ' After the rate, the remaining empty arguments produce nothing, so no trailing separators
        ' follow "21.00" before the terminator.
        Assert.Equal("TAX+7+VAT+++:::21.00'", SegmentoEscrito(Seg, Sub() Seg.SegmentTAXWrite("7", "VAT", "", "", "", "", "", "", "", "", "", "", "21.00", "", "", "", "", "")))
    End Sub
    <Fact>
    Public Sub UnPedidoSaleComoMensajeORDERSD96AConSusPartesYSuLinea()
        ' An order to a supplier (clsGeneraPedido.GenerarORDERSEANCOMD96A), written to Documentos\Generados beside the program.
        Dim Generados = Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location), "Documentos", "Generados")
        ' Only the folders that did not exist yet are recorded, in parent-then-child order. The
        ' Finally then removes just those.
        Dim Creadas = {Path.GetDirectoryName(Generados), Generados}.Where(Function(d) Not Directory.Exists(d)).ToArray()
        Directory.CreateDirectory(Generados)
        Dim Fichero As String = ""
        Try
            Dim Pedido As New clsGeneraPedido
            ' The order is built step by step: header, parties, payment terms, global discounts
            ' and taxes, the line, then the totals. Only after all of these is the file generated.
            Pedido.DefinirCabeceraDocumento("8400000000017", "8400000000024", "220", "PED4512", "9", "20261120", "20261125", "", "EUR")
            Pedido.AnadirParteInvolucrada("BY", "8400000000017", "EMPRESA DEMO", "", "C/ Mayor 1", "Madrid", "28001", "B00000000", "", "", "")
            Pedido.AnadirParteInvolucrada("SU", "8400000000024", "Hipermercados Sur", "", "C/ Mayor 1", "Sevilla", "41001", "B12345671", "", "", "")
            Pedido.AnadirPlazoDePago("20261220", "29.04", "", "", "")
            Pedido.AnadirDescuentoGlobales("A", "1", "TD", "0", "0")
            Pedido.AnadirImpuestosGlobales("VAT", "21.00", "24.00", "5.04")
            Pedido.AnadirLineaPedido("8412345678905", "TOA-01", "", "Toalla", "3", "0", "8.00", "8.00", "24.00")
            Pedido.DefinirImportesTotales("24.00", "24.00", "0", "0", "0", "5.04", "29.04")
            ' Fichero goes in empty and comes back with the path that was written. The Finally
            ' deletes the file only when a path was set.
            Pedido.GenerarORDERSEANCOMD96A(Fichero)
            Dim Segmentos = File.ReadAllText(Fichero).Split({"'"c}, StringSplitOptions.RemoveEmptyEntries).Select(Function(s) s.Trim()).ToList()
            Assert.Contains("UNH+1+ORDERS:D:96A:UN:EAN008", Segmentos)
            Assert.Contains(Segmentos, Function(s) s.StartsWith("NAD+BY+8400000000017"))
            Assert.Contains(Segmentos, Function(s) s.StartsWith("NAD+SU+8400000000024"))
            Assert.Single(Segmentos.Where(Function(s) s.StartsWith("LIN+")))
            ' Line number 1, an empty second element, then the item's EAN in the third.
            Assert.Contains(Segmentos, Function(s) s.StartsWith("LIN+1++8412345678905"))
            ' Qualifier 21 is the ordered quantity, here 3, the line's quantity.
            Assert.Contains("QTY+21:3", Segmentos)
        Finally
            If Fichero <> "" Then File.Delete(Fichero)
            ' Reverse deletes the child folder before its parent. Directory.Delete without the
            ' recursive flag fails on a non-empty folder, which is why the file is removed first.
            For Each d In Creadas.Reverse()
                Directory.Delete(d)
            Next
        End Try
    End Sub
    <Fact>
    Public Sub LosSegmentosD01BLlevanCadaElementoEnSuSitio()
        ' A container (CN) numbered CONT1234, full (5); the buyer's party (BY) by its GLN (9); an error point (1, ERR)
        ' at sequence position 5; event A of category B: one "+" between elements.
        Dim Seg As New clsEANCOMSegmentsD01BS3
        ' Unused positions inside an element are dropped, while empty elements before a filled one
        ' stay as bare "+". For example, EQD keeps one empty element before the 5, and ERP starts
        ' its second element with ":" because its first component is empty.
        Assert.Equal("EQD+CN+CONT1234++5'", SegmentoEscrito(Seg, Sub() Seg.SegmentEQDWrite("CN", "CONT1234", "", "", "", "", "", "", "", "5", "", "")))
        Assert.Equal("PNA+BY++8400000000024::9'", SegmentoEscrito(Seg, Sub() Seg.SegmentPNAWrite("BY", "", "", "", "8400000000024", "", "9", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "", "")))
        Assert.Equal("ERP+1:ERR+:5'", SegmentoEscrito(Seg, Sub() Seg.SegmentERPWrite("1", "ERR", "", "", "5", "")))
        Assert.Equal("EVE+A+B'", SegmentoEscrito(Seg, Sub() Seg.SegmentEVEWrite("A", "B", "", "", "", "", "", "", "", "", "", "", "", "")))
    End Sub
    <Fact>
    Public Sub UnPedidoORDERSSeLeeYSeImportaComoPedidoDelCliente()
        Dim Pedidos = Path.Combine(Carpeta, "pedidos")
        Directory.CreateDirectory(Pedidos)
        ' Called with a filter on the customer, so orders left by earlier runs cannot spoil the
        ' final count of one order.
        EliminarPedidos("NCliente='002101'")
        Assert.Equal(1, ModuloComun.EjecutaSQL("UPDATE ConfiguracionEDI SET RutaPedidosSalida=@Ruta", False, {New SqlClient.SqlParameter("@Ruta", Pedidos)}))
        ModuloComun.EjecutaSQL("DELETE FROM StockArticulos WHERE NArticulo='92101'")
        ' The order file names its item only by the EAN. This stock row's CodBarras holds that
        ' same code, which is what leads the import to article 92101.
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO StockArticulos (NArticulo, Talla, Color, NAlmacen, CodBarras) VALUES ('92101', '', '', '01', '8412345921013')"))
        ' An ORDERS D96A message from the customer (buyer GLN 8400000000024): 12 units of the towel by its EAN.
        File.WriteAllText(Path.Combine(Pedidos, "ORDERS_4512.edi"),
            "UNA:+.? 'UNB+UNOA:2+8400000000024:14+8400000000017:14+261120:1200+ORD4512'UNH+1+ORDERS:D:96A:UN:EAN008'" &
            "BGM+220+PED4512+9'DTM+137:20261120:102'DTM+63:20261127:102'NAD+BY+8400000000024::9'NAD+SU+8400000000017::9'" &
            "LIN+1++8412345921013:EN'QTY+21:12'UNS+S'UNT+10+1'UNZ+1+ORD4512'")
        Dim Dialogo As New dlgImportacionEDI
        Dim Aviso As New Avisos(DialogResult.OK)
        Try
            ' The test reads the grid right after Show, so the dialog scans the orders folder and
            ' fills TablaPedidos while it loads.
            Dialogo.Show()
            Assert.True(Aviso.Textos.Count = 0, String.Join(" | ", Aviso.Textos))
            Dim Tabla = CType(Dialogo.Controls.Find("TablaPedidos", True)(0), DataGridView)
            Assert.Equal(1, Tabla.Rows.Count)
            Dim Celda = Function(Nombre As String) Tabla.Rows(0).Cells(Nombre).Value
            Assert.Equal("002101", CStr(Celda("cNCliente")))
            Assert.Equal("Hipermercados Sur", CStr(Celda("cCliente")))
            ' DTM qualifier 137 is the document date and 63 the latest delivery date. Both are
            ' shown day first in the grid.
            Assert.Equal("20/11/2026", CStr(Celda("cFecha")))
            Assert.Equal("27/11/2026", CStr(Celda("cFechaEntrega")))

            ' The user ticks the order and accepts: it is saved as a sales order and the file moves to Importados.
            Tabla.Rows(0).Cells("cSeleccion2").Value = True
            CType(Dialogo.Controls.Find("btnAceptar", True)(0), Button).PerformClick()
            Assert.True(Aviso.Textos.Count = 0, String.Join(" | ", Aviso.Textos))
            ' The row's Tag marks which orders were saved by the accept.
            Assert.Equal("IMPORTADO", CStr(Tabla.Rows(0).Tag))
        Finally
            Dialogo.Close()
            Aviso.Dispose()
        End Try
        Dim Pedido As New DataTable
        ModuloComun.ConsultaSQL("SELECT Pedidos.NPedido, Pedidos.NPedidoCliente, ArticulosPedidos.NArticulo, ArticulosPedidos.Cantidad FROM Pedidos " &
                                "INNER JOIN ArticulosPedidos ON ArticulosPedidos.NPedido=Pedidos.NPedido WHERE Pedidos.NCliente='002101'", Pedido, -1)
        Assert.Equal(1, Pedido.Rows.Count)
        Assert.Equal("92101", CStr(Pedido.Rows(0)("NArticulo")))
        ' The quantity comes from QTY+21:12 in the file, not from the order line built earlier in
        ' code.
        Assert.Equal(12D, CDec(Pedido.Rows(0)("Cantidad")))
        Assert.Empty(Directory.GetFiles(Pedidos, "*.edi"))
        ' Once its only order is imported, the file leaves the orders folder and ends up in the
        ' Importados subfolder.
        Assert.Single(Directory.GetFiles(Path.Combine(Pedidos, "Importados")))
    End Sub
    <Fact>
    Public Sub UnFicheroConDosPedidosSeQuedaHastaImportarElSegundo()
        ' One ORDERS file with two messages: importing the first order leaves the file, and the second order, in the folder.
        Dim Pedidos = Path.Combine(Carpeta, "pedidos")
        Directory.CreateDirectory(Pedidos)
        Assert.Equal(1, ModuloComun.EjecutaSQL("UPDATE ConfiguracionEDI SET RutaPedidosSalida=@Ruta", False, {New SqlClient.SqlParameter("@Ruta", Pedidos)}))
        ' N sets both the message reference and the last digit of the customer's order number.
        ' Mensaje("1") and Mensaje("2") give PED4521 and PED4522.
        Dim Mensaje = Function(N As String) "UNH+" & N & "+ORDERS:D:96A:UN:EAN008'BGM+220+PED452" & N & "+9'DTM+137:20261120:102'DTM+63:20261127:102'NAD+BY+8400000000024::9'" &
                                            "NAD+SU+8400000000017::9'LIN+1++8412345921013:EN'QTY+21:12'UNS+S'UNT+10+" & N & "'"
        ' UNZ+2 declares the two messages held in the one interchange.
        File.WriteAllText(Path.Combine(Pedidos, "ORDERS_4520.edi"), "UNA:+.? 'UNB+UNOA:2+8400000000024:14+8400000000017:14+261120:1200+ORD4520'" & Mensaje("1") & Mensaje("2") & "UNZ+2+ORD4520'")
        Dim Dialogo As New dlgImportacionEDI
        Dim Aviso As New Avisos(DialogResult.OK)
        Try
            Dialogo.Show()
            Dim Tabla = CType(Dialogo.Controls.Find("TablaPedidos", True)(0), DataGridView)
            ' One grid row per UNH, so two rows come from one file.
            Assert.Equal(2, Tabla.Rows.Count)
            Tabla.Rows(0).Cells("cSeleccion2").Value = True
            CType(Dialogo.Controls.Find("btnAceptar", True)(0), Button).PerformClick()
            Assert.True(Aviso.Textos.Count = 0, String.Join(" | ", Aviso.Textos))
            Assert.Equal("IMPORTADO", CStr(Tabla.Rows(0).Tag))
            ' With only the first message imported, the file stays in the folder and nothing moves
            ' to Importados.
            Assert.Single(Directory.GetFiles(Pedidos, "*.edi"))
            Assert.Empty(Directory.GetFiles(Path.Combine(Pedidos, "Importados")))
        Finally
            Dialogo.Close()
            Aviso.Dispose()
            ' Only the first order, PED4521, was saved, so it is the only one removed.
            EliminarPedidos("NCliente='002101' AND NPedidoCliente='PED4521'")
        End Try
    End Sub
    <Fact>
    Public Sub UnaNotaQueAcabaEnInterrogacionNoSeComeElSegmentoSiguiente()
        ' An ORDERS whose free text ends in "?" (released as "??" right before the terminator): the NAD+BY after it is
        ' still read on its own, so the order is the customer's.
        Dim Pedidos = Path.Combine(Carpeta, "pedidos")
        Directory.CreateDirectory(Pedidos)
        Assert.Equal(1, ModuloComun.EjecutaSQL("UPDATE ConfiguracionEDI SET RutaPedidosSalida=@Ruta", False, {New SqlClient.SqlParameter("@Ruta", Pedidos)}))
        ' UNA declares "?" as the release character. In "URGENTE??'" the pair stands for a literal
        ' "?", so the apostrophe after it is a real terminator. A reader that let the second "?"
        ' release the apostrophe would merge the note with NAD+BY and lose the customer.
        File.WriteAllText(Path.Combine(Pedidos, "ORDERS_4513.edi"),
            "UNA:+.? 'UNB+UNOA:2+8400000000024:14+8400000000017:14+261120:1200+ORD4513'UNH+1+ORDERS:D:96A:UN:EAN008'" &
            "BGM+220+PED4513+9'DTM+137:20261120:102'DTM+63:20261127:102'FTX+AAI+++ENTREGA URGENTE??'NAD+BY+8400000000024::9'NAD+SU+8400000000017::9'" &
            "LIN+1++8412345921013:EN'QTY+21:12'UNS+S'UNT+12+1'UNZ+1+ORD4513'")
        Dim Dialogo As New dlgImportacionEDI
        Dim Aviso As New Avisos(DialogResult.OK)
        Try
            Dialogo.Show()
            Assert.True(Aviso.Textos.Count = 0, String.Join(" | ", Aviso.Textos))
            Dim Tabla = CType(Dialogo.Controls.Find("TablaPedidos", True)(0), DataGridView)
            ' Single fails unless exactly one order was read. The customer number proves that
            ' NAD+BY was parsed as its own segment.
            Assert.Equal("002101", CStr(Assert.Single(Tabla.Rows.Cast(Of DataGridViewRow)).Cells("cNCliente").Value))
        Finally
            Dialogo.Close()
            Aviso.Dispose()
        End Try
    End Sub
    <Fact>
    Public Sub UnaFacturaINVOICDelProveedorSeImportaComoFacturaDeEntrada()
        Dim Entrada = Path.Combine(Carpeta, "entrada")
        Directory.CreateDirectory(Entrada)
        Assert.Equal(1, ModuloComun.EjecutaSQL("UPDATE ConfiguracionEDI SET RutaFacturasEntrada=@Ruta", False, {New SqlClient.SqlParameter("@Ruta", Entrada)}))
        ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor='002107'")
        ' GLN_EDI is the field that links this supplier to the GLN found in the file.
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO Proveedores (NProveedor, Nombre, CIF, GLN_EDI) VALUES ('002107', 'Textiles Norte', 'B00000000', '8400000000031')"))
        ' Earlier invoices of this supplier are removed, detail lines before headers, so the final
        ' join returns only this import's three lines.
        ModuloComun.EjecutaSQL("DELETE FROM DetalleFacturaEntrada WHERE NFactura IN (SELECT NFactura FROM FacturasEntrada WHERE NProveedor='002107')")
        ModuloComun.EjecutaSQL("DELETE FROM FacturasEntrada WHERE NProveedor='002107'")
        ModuloComun.EjecutaSQL("DELETE FROM StockArticulos WHERE NArticulo='92101'")
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO StockArticulos (NArticulo, Talla, Color, NAlmacen, CodBarras) VALUES ('92101', '', '', '01', '8412345921013')"))
        ' The supplier's INVOIC D96A (the dialog finds the supplier by the GLN of the NAD+BY): 10 towels at 8.00 and one unit
        ' of an EAN the program doesn't know, at 5.00, both at 21% VAT, and a towel at 2.00 with a rate (7%) the program hasn't.
        File.WriteAllText(Path.Combine(Entrada, "INVOIC_7001.edi"),
            "UNA:+.? 'UNB+UNOA:2+8400000000031:14+8400000000017:14+261121:1200+INV7001'UNH+1+INVOIC:D:96A:UN:EAN008'" &
            "BGM+380+F7001+9'DTM+137:20261121:102'NAD+SU+8400000000031::9'NAD+BY+8400000000031::9'CUX+2:EUR:4'" &
            "LIN+1++8412345921013:EN'QTY+47:10'MOA+66:80.00'PRI+AAB:8.00'TAX+7+VAT+++:::21.00'LIN+2++8499999999994:EN'QTY+47:1'PRI+AAB:5.00'TAX+7+VAT+++:::21.00'LIN+3++8412345921013:EN'QTY+47:1'PRI+AAB:2.00'TAX+7+VAT+++:::7.00'" &
            "UNS+S'CNT+2:3'MOA+125:87.00'MOA+139:105.27'TAX+7+VAT+++:::21.00'UNT+25+1'UNZ+1+INV7001'")
        ' Line amounts are 10 × 8.00 = 80.00, 1 × 5.00 = 5.00 and 1 × 2.00 = 2.00, so the base is
        ' 87.00, as the file's MOA 125 states.
        Dim Dialogo As New dlgImportacionFacturasEntradaEDI
        Dim Aviso As New Avisos(DialogResult.OK)
        Try
            Dialogo.Show()
            Assert.True(Aviso.Textos.Count = 0, String.Join(" | ", Aviso.Textos))
            Dim Tabla = CType(Dialogo.Controls.Find("TablaFacturas", True)(0), DataGridView)
            Assert.Equal(1, Tabla.Rows.Count)
            Assert.Equal("002107", CStr(Tabla.Rows(0).Cells("cNProveedor").Value))
            Tabla.Rows(0).Cells("cSeleccion2").Value = True
            CType(Dialogo.Controls.Find("btnAceptar", True)(0), Button).PerformClick()
            ' Joined, the messages must equal this one text, so no other message may have appeared
            ' during the import.
            Assert.Equal("Facturas importadas correctamente.", String.Join(" | ", Aviso.Textos))
            Assert.Equal("IMPORTADO", CStr(Tabla.Rows(0).Tag))
        Finally
            Dialogo.Close()
            Aviso.Dispose()
        End Try
        ' Saved as the supplier's invoice: the towel line (VAT type 01 found by the rate 21.00), the line of the unknown EAN,
        ' kept with no article and the EAN as its text, and the 7% line with the towel's own VAT type; base 87, 21% VAT 18.27.
        Dim Factura As New DataTable
        ' Ordering by NConcepto keeps the rows in file order, so indices 0 to 2 are LIN 1 to 3.
        ModuloComun.ConsultaSQL("SELECT FacturasEntrada.BaseImponible, FacturasEntrada.ImporteIVA, FacturasEntrada.Total, DetalleFacturaEntrada.NArticulo, DetalleFacturaEntrada.Concepto, DetalleFacturaEntrada.Cantidad, DetalleFacturaEntrada.TipoIva " &
                                "FROM FacturasEntrada INNER JOIN DetalleFacturaEntrada ON DetalleFacturaEntrada.NFactura=FacturasEntrada.NFactura WHERE FacturasEntrada.NProveedor='002107' ORDER BY DetalleFacturaEntrada.NConcepto", Factura, -1)
        Assert.Equal(3, Factura.Rows.Count)
        Assert.Equal("92101", CStr(Factura.Rows(0)("NArticulo")))
        Assert.Equal(10D, CDec(Factura.Rows(0)("Cantidad")))
        Assert.Equal("01", CStr(Factura.Rows(0)("TipoIva")))
        ' A code that matches no stock barcode is saved with article "0" and the code itself as
        ' the concept text.
        Assert.Equal("0", CStr(Factura.Rows(1)("NArticulo")))
        Assert.Equal("8499999999994", CStr(Factura.Rows(1)("Concepto")))
        Assert.Equal("01", CStr(Factura.Rows(2)("TipoIva")))
        Assert.Equal(87D, CDec(Factura.Rows(0)("BaseImponible")))
        ' 87.00 × 0.21 = 18.27, so the saved VAT applies 21% to the whole base, the 7% line
        ' included. The total is 87.00 + 18.27 = 105.27.
        Assert.Equal(18.27D, CDec(Factura.Rows(0)("ImporteIVA")))
        Assert.Equal(105.27D, CDec(Factura.Rows(0)("Total")))
        ' The imported file moves into an Importados folder under the input folder.
        Assert.Single(Directory.GetFiles(Path.Combine(Entrada, "Importados")))
    End Sub
    <Fact>
    Public Sub ElDescuentoDeUnaLineaDeLaFacturaINVOICNoPasaALaLineaSiguiente()
        Dim Entrada = Path.Combine(Carpeta, "entrada")
        Directory.CreateDirectory(Entrada)
        Assert.Equal(1, ModuloComun.EjecutaSQL("UPDATE ConfiguracionEDI SET RutaFacturasEntrada=@Ruta", False, {New SqlClient.SqlParameter("@Ruta", Entrada)}))
        ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor='002108'")
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO Proveedores (NProveedor, Nombre, CIF, GLN_EDI) VALUES ('002108', 'Hilaturas Sur', 'B00000001', '8400000000048')"))
        ' Two lines of codes the program doesn't know: 2 at 10.00 less 10%, then 1 at 5.00 with no discount of its own.
        File.WriteAllText(Path.Combine(Entrada, "INVOIC_7002.edi"),
            "UNA:+.? 'UNB+UNOA:2+8400000000048:14+8400000000017:14+261121:1200+INV7002'UNH+1+INVOIC:D:96A:UN:EAN008'" &
            "BGM+380+F7002+9'DTM+137:20261121:102'NAD+SU+8400000000048::9'NAD+BY+8400000000048::9'CUX+2:EUR:4'" &
            "LIN+1++8499999999987:EN'QTY+47:2'PRI+AAB:10.00'PCD+1:10'TAX+7+VAT+++:::21.00'LIN+2++8499999999970:EN'QTY+47:1'PRI+AAB:5.00'TAX+7+VAT+++:::21.00'" &
            "UNS+S'CNT+2:2'MOA+125:23.00'MOA+139:27.83'TAX+7+VAT+++:::21.00'UNT+20+1'UNZ+1+INV7002'")
        Dim Dialogo As New dlgImportacionFacturasEntradaEDI
        Dim Aviso As New Avisos(DialogResult.OK)
        Dim Factura As New DataTable
        Try
            Dialogo.Show()
            Dim Tabla = CType(Dialogo.Controls.Find("TablaFacturas", True)(0), DataGridView)
            Tabla.Rows(0).Cells("cSeleccion2").Value = True
            CType(Dialogo.Controls.Find("btnAceptar", True)(0), Button).PerformClick()
            Assert.Equal("Facturas importadas correctamente.", String.Join(" | ", Aviso.Textos))
            ModuloComun.ConsultaSQL("SELECT DetalleFacturaEntrada.Importe FROM FacturasEntrada INNER JOIN DetalleFacturaEntrada ON DetalleFacturaEntrada.NFactura=FacturasEntrada.NFactura " &
                                    "WHERE FacturasEntrada.NProveedor='002108' ORDER BY DetalleFacturaEntrada.NConcepto", Factura, -1)
            Assert.Equal({18D, 5D}, Factura.Rows.Cast(Of DataRow).Select(Function(Fila) CDec(Fila("Importe"))).ToArray())
        Finally
            Dialogo.Close()
            Aviso.Dispose()
            ' Cleanup runs child tables first (VAT, due dates, lines), then the invoice header,
            ' then the supplier. This leaves no rows that point at a deleted invoice.
            ModuloComun.EjecutaSQL("DELETE FROM IvaFacturaEntrada WHERE NFactura IN (SELECT NFactura FROM FacturasEntrada WHERE NProveedor='002108')")
            ModuloComun.EjecutaSQL("DELETE FROM VencimientosFacturasEntrada WHERE NFactura IN (SELECT NFactura FROM FacturasEntrada WHERE NProveedor='002108')")
            ModuloComun.EjecutaSQL("DELETE FROM DetalleFacturaEntrada WHERE NFactura IN (SELECT NFactura FROM FacturasEntrada WHERE NProveedor='002108')")
            ModuloComun.EjecutaSQL("DELETE FROM FacturasEntrada WHERE NProveedor='002108'")
            ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor='002108'")
        End Try
    End Sub
    <Fact>
    Public Sub ElPrecioYElIVADeUnaLineaDeLaFacturaINVOICNoPasanALaLineaSiguiente()
        Dim Entrada = Path.Combine(Carpeta, "entrada")
        Directory.CreateDirectory(Entrada)
        Assert.Equal(1, ModuloComun.EjecutaSQL("UPDATE ConfiguracionEDI SET RutaFacturasEntrada=@Ruta", False, {New SqlClient.SqlParameter("@Ruta", Entrada)}))
        ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor='002110'")
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO Proveedores (NProveedor, Nombre, CIF, GLN_EDI) VALUES ('002110', 'Hilaturas Este', 'B00000003', '8400000000062')"))
        ' 2 at 10.00 at 10% VAT; then 1 at 5.00 with no TAX of its own (the predefined 21%); then 3 with no PRI of their own.
        File.WriteAllText(Path.Combine(Entrada, "INVOIC_7004.edi"),
            "UNA:+.? 'UNB+UNOA:2+8400000000062:14+8400000000017:14+261121:1200+INV7004'UNH+1+INVOIC:D:96A:UN:EAN008'" &
            "BGM+380+F7004+9'DTM+137:20261121:102'NAD+SU+8400000000062::9'NAD+BY+8400000000062::9'CUX+2:EUR:4'" &
            "LIN+1++8499999999987:EN'QTY+47:2'PRI+AAB:10.00'TAX+7+VAT+++:::10.00'LIN+2++8499999999970:EN'QTY+47:1'PRI+AAB:5.00'LIN+3++8499999999963:EN'QTY+47:3'" &
            "UNS+S'CNT+2:3'MOA+125:25.00'MOA+139:28.05'TAX+7+VAT+++:::10.00'UNT+20+1'UNZ+1+INV7004'")
        Dim Dialogo As New dlgImportacionFacturasEntradaEDI
        Dim Aviso As New Avisos(DialogResult.OK)
        Dim Factura As New DataTable
        Try
            Dialogo.Show()
            Dim Tabla = CType(Dialogo.Controls.Find("TablaFacturas", True)(0), DataGridView)
            Tabla.Rows(0).Cells("cSeleccion2").Value = True
            CType(Dialogo.Controls.Find("btnAceptar", True)(0), Button).PerformClick()
            Assert.Equal("Facturas importadas correctamente.", String.Join(" | ", Aviso.Textos))
            ModuloComun.ConsultaSQL("SELECT DetalleFacturaEntrada.Importe, DetalleFacturaEntrada.TipoIva, FacturasEntrada.ImporteIVA FROM FacturasEntrada INNER JOIN DetalleFacturaEntrada ON DetalleFacturaEntrada.NFactura=FacturasEntrada.NFactura " &
                                    "WHERE FacturasEntrada.NProveedor='002110' ORDER BY DetalleFacturaEntrada.NConcepto", Factura, -1)
            ' Each line becomes "amount:VAT type". ExtraeCampo with default 0 feeds CInt, so 20.00
            ' becomes "20". The expected types are 02 for the 10% line and 01 for the others.
            Assert.Equal({"20:02", "5:01", "0:01"}, Factura.Rows.Cast(Of DataRow).Select(Function(Fila) CInt(ModuloComun.ExtraeCampo(Fila("Importe"), 0)) & ":" & CStr(Fila("TipoIva"))).ToArray())
            ' 10% of 20.00 and 21% of 5.00.
            Assert.Equal(3.05D, CDec(Factura.Rows(0)("ImporteIVA")))
        Finally
            Dialogo.Close()
            Aviso.Dispose()
            ModuloComun.EjecutaSQL("DELETE FROM IvaFacturaEntrada WHERE NFactura IN (SELECT NFactura FROM FacturasEntrada WHERE NProveedor='002110')")
            ModuloComun.EjecutaSQL("DELETE FROM VencimientosFacturasEntrada WHERE NFactura IN (SELECT NFactura FROM FacturasEntrada WHERE NProveedor='002110')")
            ModuloComun.EjecutaSQL("DELETE FROM DetalleFacturaEntrada WHERE NFactura IN (SELECT NFactura FROM FacturasEntrada WHERE NProveedor='002110')")
            ModuloComun.EjecutaSQL("DELETE FROM FacturasEntrada WHERE NProveedor='002110'")
            ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor='002110'")
        End Try
    End Sub
    <Fact>
    Public Sub ElProveedorDeUnaFacturaINVOICSeAsignaEntreLosProveedores()
        Dim Entrada = Path.Combine(Carpeta, "entrada")
        Directory.CreateDirectory(Entrada)
        Assert.Equal(1, ModuloComun.EjecutaSQL("UPDATE ConfiguracionEDI SET RutaFacturasEntrada=@Ruta", False, {New SqlClient.SqlParameter("@Ruta", Entrada)}))
        ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor='002109'")
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO Proveedores (NProveedor, Nombre, CIF) VALUES ('002109', 'Tejidos Sin GLN', 'B00000002')"))
        ' An invoice from a GLN no supplier has: the user picks its supplier with the grid's button.
        File.WriteAllText(Path.Combine(Entrada, "INVOIC_7003.edi"),
            "UNA:+.? 'UNB+UNOA:2+8400000000055:14+8400000000017:14+261121:1200+INV7003'UNH+1+INVOIC:D:96A:UN:EAN008'" &
            "BGM+380+F7003+9'DTM+137:20261121:102'NAD+BY+8400000000055::9'LIN+1++8499999999987:EN'QTY+47:1'PRI+AAB:5.00'" &
            "UNS+S'CNT+2:1'MOA+125:5.00'UNT+10+1'UNZ+1+INV7003'")
        ' The file has no NAD+SU, and its NAD+BY GLN matches no supplier, so the row starts
        ' without a supplier.
        Dim Dialogo As New dlgImportacionFacturasEntradaEDI
        Dim Aviso As New Avisos(DialogResult.OK)
        Try
            Dialogo.Show()
            ' Miembro fetches the dialog's grid by name, and Llamar calls its CellClick handler by
            ' name, just as a click on the button column of row 0 would.
            Dim Tabla = Miembro(Of DataGridView)(Dialogo, "TablaFacturas")
            ElegirEnElBuscador("Tejidos Sin GLN", Sub() Llamar(Dialogo, "TablaFacturas_CellClick", Tabla, New DataGridViewCellEventArgs(Tabla.Columns("cAsignarProveedor").Index, 0)))
            ' Number and name are checked together, so both cells must be filled from the chosen
            ' supplier.
            Assert.Equal("002109 Tejidos Sin GLN", Tabla.Rows(0).Cells("cNProveedor").Value & " " & Tabla.Rows(0).Cells("cProveedor").Value)
        Finally
            Dialogo.Close()
            Aviso.Dispose()
            ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor='002109'")
        End Try
    End Sub
    <Fact>
    Public Sub UnaFacturaSaleComoXMLAECOC()
        ' The AECOC XML invoice (clsGeneraFactura.GenerarAECOCINVOICXMLv10, clsAECOCXML* classes) of one line of 3 x 8.00.
        Dim Factura As New clsGeneraFactura
        Factura.DefinirCabeceraDocumento("8400000000017", "8400000000024", "380", "Z262101", "9", "20261120", "20261120", "PED4512", "", "", "", "", "EUR")
        ' The same seller data is added under both SCO and SU, and the buyer's below under both
        ' BCO and BY.
        For Each Rol In {"SCO", "SU"}
            Factura.AnadirParteInvolucrada(Rol, "8400000000017", "EMPRESA DEMO", "", "C/ Mayor 1", "Madrid", "28001", "B00000000", "", "", "")
        Next
        For Each Rol In {"BCO", "BY"}
            Factura.AnadirParteInvolucrada(Rol, "8400000000024", "Hipermercados Sur", "", "C/ Mayor 1", "Sevilla", "41001", "B12345671", "", "", "")
        Next
        Factura.AnadirLineaFactura("8412345678905", "TOA-01", "", "Toalla", "3", "3", "0", "0", "3", "PCE", "8.00", "8.00", "24.00", "PED4512",
                                   TipoImpuesto1:="VAT", TasaImpuesto1:="21.00", BIImpuesto1:="24.00", ImporteImpuesto1:="5.04")
        Factura.AnadirImpuestosGlobales("VAT", "21.00", "24.00", "5.04")
        Factura.DefinirImportesTotales("24.00", "24.00", "0", "0", "0", "5.04", "29.04", "24.00", "")
        Dim Ruta As String = Carpeta
        ' Ruta goes in as the folder and comes back as the written file's path. The return value
        ' 1S is what these tests treat as success.
        Assert.Equal(1S, Factura.GenerarAECOCINVOICXMLv10(Ruta))
        ' Path separators are stripped before the comparison, so the check only requires that the
        ' returned path names a FACTURA_XML file inside this test's folder.
        Assert.StartsWith(Path.Combine(Carpeta, "FACTURA_XML").Replace("/", ""), Ruta.Replace("\", "").Replace("/", ""))

        ' A well-formed XML document of the AECOC 1.0 invoice, with the parties, the line and the totals.
        Dim Xml As New Xml.XmlDocument
        ' The folder is unique to this instance, so Single finds exactly the file just written.
        Xml.Load(Directory.GetFiles(Carpeta, "FACTURA_XML*.xml").Single())
        Assert.Equal("invoicxml", Xml.DocumentElement.Name)
        Assert.Equal("AECOCv1.0", Xml.DocumentElement.GetAttribute("contentVersion"))
        Dim Texto = Xml.OuterXml
        Assert.Contains("8400000000017", Texto)
        Assert.Contains("8400000000024", Texto)
        Assert.Contains("8412345678905", Texto)
        Assert.Contains("29.04", Texto)
    End Sub
    <Fact>
    Public Sub LasLineasDelXMLAECOCLlevanLaDivisaDeLaFactura()
        ' An invoice in US dollars: the line's prices, tax and amount carry the header's currency, as the totals do.
        Dim Factura As New clsGeneraFactura
        Factura.DefinirCabeceraDocumento("8400000000017", "8400000000024", "380", "Z262101", "9", "20261120", "20261120", "PED4512", "", "", "", "", "USD")
        Factura.AnadirLineaFactura("8412345678905", "TOA-01", "", "Toalla", "3", "3", "0", "0", "3", "PCE", "8.00", "8.00", "24.00", "PED4512",
                                   TipoImpuesto1:="VAT", TasaImpuesto1:="21.00", BIImpuesto1:="24.00", ImporteImpuesto1:="5.04")
        Factura.DefinirImportesTotales("24.00", "24.00", "0", "0", "0", "5.04", "29.04", "24.00", "")
        Dim Ruta As String = Carpeta
        Assert.Equal(1S, Factura.GenerarAECOCINVOICXMLv10(Ruta))
        Dim Xml As New Xml.XmlDocument
        Xml.Load(Directory.GetFiles(Carpeta, "FACTURA_XML*.xml").Single())
        ' The XPath collects every currencyISOcode attribute anywhere under a lineItem. After
        ' Distinct only "USD" may remain, so any line field left in another currency fails.
        Assert.Equal({"USD"}, Xml.SelectNodes("//lineItem//@currencyISOcode").Cast(Of Xml.XmlNode).Select(Function(a) a.Value).Distinct().ToArray())
    End Sub
    <Fact>
    Public Sub UnParametroDelXMLAECOCLlevaSuNombre()
        ' A parameter with its unit and name (clsAECOCXMLTypes.ParametreType) goes out with both.
        Dim Fichero = Path.Combine(Carpeta, "parametro.xml")
        Dim Base As New clsAECOCXMLBase
        ' The file is opened with its root element before the parameter is written, and closed
        ' after it.
        Base.CreateAECOCXMLFile(Fichero, "invoicxml", "2026-11-20T00:00:00", "ORIGINAL")
        ' A separate types object writes the element, and the test expects it inside the file that
        ' Base opened and closed.
        Call New clsAECOCXMLTypes().ParametreType("parametre", "KGM", "Peso", "10", "1", "5", "0.5")
        Base.CloseAECOCXMLFile("invoicxml")
        Dim Xml As New Xml.XmlDocument
        Xml.Load(Fichero)
        Assert.Equal("Peso", CType(Xml.SelectSingleNode("//parametre"), Xml.XmlElement).GetAttribute("name"))
    End Sub
    <Fact>
    Public Sub UnaFacturaEDIQueGuardaSuNumeroNoLoCambiaNiPierdeElDelProveedor()
        ' A supplier's EDI invoice taken with its own number (NoGenerarNuevo): the number and the supplier's invoice number stay.
        Dim Facturas As New dsAplicacion.FacturasEDIDataTable
        Dim Fila = Facturas.AddFacturasEDIRow("A260901", "Textiles Norte", New Date(2026, 11, 21), "002107", "", 87, 0, "", "", 0, 0, "F7001", 0)
        ' The final True keeps the row's own number. The row supplies both the invoice number and
        ' the supplier's number that the asserts check.
        Dim Factura As New clsFacturaEntrada(Fila, New dsAplicacion.DetalleFacturaEntradaDataTable, New DataTable, "A", True)
        Assert.Equal("A260901", Factura.NFactura)
        Assert.Equal("F7001", Factura.NFacturaProveedor)
    End Sub
    <Fact>
    Public Sub UnNombreConAmpersandDejaElXMLAECOCBienFormado()
        ' A buyer whose name holds "&": the AECOC XML invoice stays a well-formed document with the name as typed.
        Dim Factura As New clsGeneraFactura
        Factura.DefinirCabeceraDocumento("8400000000017", "8400000000024", "380", "Z262101", "9", "20261120", "20261120", "PED4512", "", "", "", "", "EUR")
        Factura.AnadirParteInvolucrada("SU", "8400000000017", "EMPRESA DEMO", "", "C/ Mayor 1", "Madrid", "28001", "B00000000", "", "", "")
        Factura.AnadirParteInvolucrada("BY", "8400000000024", "Hermanos Sur & Hijos", "", "C/ Mayor 1", "Sevilla", "41001", "B12345671", "", "", "")
        Factura.AnadirLineaFactura("8412345678905", "TOA-01", "", "Toalla", "3", "3", "0", "0", "3", "PCE", "8.00", "8.00", "24.00", "PED4512",
                                   TipoImpuesto1:="VAT", TasaImpuesto1:="21.00", BIImpuesto1:="24.00", ImporteImpuesto1:="5.04")
        Factura.DefinirImportesTotales("24.00", "24.00", "0", "0", "0", "5.04", "29.04", "24.00", "")
        Dim Ruta As String = Carpeta
        Assert.Equal(1S, Factura.GenerarAECOCINVOICXMLv10(Ruta))
        Dim Xml As New Xml.XmlDocument
        Xml.Load(Directory.GetFiles(Carpeta, "FACTURA_XML*.xml").Single())
        ' A bare "&" would make XmlDocument.Load throw. Because the file loads and InnerText
        ' returns the unescaped text, the name must have been written escaped.
        Assert.Contains("Hermanos Sur & Hijos", Xml.DocumentElement.InnerText)
    End Sub
    <Fact>
    Public Sub ElFacturadoYElFacturadorSalenEnSuPapelEnElXMLAECOC()
        ' The party invoiced (IV) goes out as the invoicee and the issuer of the invoice (II) as the invoicer.
        Dim Factura As New clsGeneraFactura
        Factura.DefinirCabeceraDocumento("8400000000017", "8400000000024", "380", "Z262101", "9", "20261120", "20261120", "PED4512", "", "", "", "", "EUR")
        Factura.AnadirParteInvolucrada("IV", "8400000000024", "Hipermercados Sur", "", "C/ Mayor 1", "Sevilla", "41001", "B12345671", "", "", "")
        Factura.AnadirParteInvolucrada("II", "8400000000017", "EMPRESA DEMO", "", "C/ Mayor 1", "Madrid", "28001", "B00000000", "", "", "")
        ' No lines or taxes are added. Parties and totals alone must be enough to produce the
        ' file.
        Factura.DefinirImportesTotales("24.00", "24.00", "0", "0", "0", "5.04", "29.04", "24.00", "")
        Dim Ruta As String = Carpeta
        Assert.Equal(1S, Factura.GenerarAECOCINVOICXMLv10(Ruta))
        Dim Xml As New Xml.XmlDocument
        Xml.Load(Directory.GetFiles(Carpeta, "FACTURA_XML*.xml").Single())
        ' The paths are exact, so each GLN must sit in a gln child directly under the element of
        ' its role.
        Assert.Equal("8400000000024", Xml.SelectSingleNode("//invoicee/gln").InnerText)
        Assert.Equal("8400000000017", Xml.SelectSingleNode("//invoicer/gln").InnerText)
    End Sub
    <Fact>
    Public Sub ElFacturadoYElFacturadorSalenEnSuPapelEnElPedidoXMLAECOC()
        ' An AECOC XML order (clsGeneraPedido.GenerarAECOCORDERSXMLv10): the party to invoice (IV) goes out as the
        ' invoicee and the one who invoices (II) as the invoicer.
        Dim Generados = Path.Combine(Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location), "Documentos", "Generados")
        Dim Creadas = {Path.GetDirectoryName(Generados), Generados}.Where(Function(d) Not Directory.Exists(d)).ToArray()
        Directory.CreateDirectory(Generados)
        Dim Fichero As String = ""
        Try
            Dim Pedido As New clsGeneraPedido
            Pedido.DefinirCabeceraDocumento("8400000000024", "8400000000017", "220", "PED4512", "9", "20261120", "20261125", "", "EUR")
            Pedido.AnadirParteInvolucrada("IV", "8400000000024", "Hipermercados Sur", "", "C/ Mayor 1", "Sevilla", "41001", "B12345671", "", "", "")
            Pedido.AnadirParteInvolucrada("II", "8400000000017", "EMPRESA DEMO", "", "C/ Mayor 1", "Madrid", "28001", "B00000000", "", "", "")
            Pedido.DefinirImportesTotales("24.00", "24.00", "0", "0", "0", "5.04", "29.04")
            ' Fichero goes in empty and comes back with the path of the XML written.
            Pedido.GenerarAECOCORDERSXMLv10(Fichero)
            Dim Xml As New Xml.XmlDocument
            ' Backslashes are turned into slashes before loading. .NET accepts "/" as a separator
            ' on Windows as well as on other hosts.
            Xml.Load(Fichero.Replace("\", "/"))
            Assert.Equal("8400000000024", Xml.SelectSingleNode("//invoicee/gln").InnerText)
            Assert.Equal("8400000000017", Xml.SelectSingleNode("//invoicer/gln").InnerText)
        Finally
            If Fichero <> "" Then File.Delete(Fichero.Replace("\", "/"))
            For Each d In Creadas.Reverse()
                Directory.Delete(d)
            Next
        End Try
    End Sub
    ''' <summary>A certificate revoked in its issuer's stored revocation list (the list's text, one entry a line, in
    ''' Certificados\CRLs beside the program) is found there, with its revocation date.</summary>
    <Fact>
    Public Sub UnCertificadoRevocadoSeEncuentraEnLaListaDeSuEmisor()
        Dim Programa = Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location)
        Dim Crls = Path.Combine(Programa, "Certificados", "CRLs")
        Dim Creadas = {Path.Combine(Programa, "Certificados"), Crls}.Where(Function(d) Not Directory.Exists(d)).ToArray()
        Directory.CreateDirectory(Crls)
        ' The list file is named after the issuer, and the search is given that same name.
        Dim Lista = Path.Combine(Crls, "EMISORPRUEBAS.dat")
        ' The text follows the layout of a printed CRL: each revoked serial number followed by its
        ' revocation date line.
        File.WriteAllText(Lista, "Certificate Revocation List (CRL):" & vbLf &
                                 "        Issuer: CN = CA PRUEBAS" & vbLf &
                                 "Revoked Certificates:" & vbLf &
                                 "    Serial Number: 0A1B2C3D" & vbLf &
                                 "        Revocation Date: Nov 15 10:00:00 2026 GMT" & vbLf)
        Try
            Dim Fecha As String = ""
            ' The search returns True for a listed serial number and fills Fecha with the
            ' revocation date as yyyyMMdd text.
            Assert.True(modCertificados.BuscarCertificadoEnCRL("0A1B2C3D", Fecha, "EMISORPRUEBAS"))
            Assert.Equal("20261115", Fecha)
        Finally
            File.Delete(Lista)
            For Each d In Creadas.Reverse()
                Directory.Delete(d)
            Next
        End Try
    End Sub
    <Fact>
    Public Sub UnNombreConApostrofoDelFicheroDeEnlaceSaleLiberadoEnElEANCOM()
        ' A link file (clsConvertEANCOMLinkFile.ConvertLinkFileToEANCOM) whose CNI holds D'ANGELO and C++: the EANCOM
        ' written releases them, and reads back as the same values. The D93A structures come from SegmentsD93AS3.xml.
        Dim Programa = Path.GetDirectoryName(Reflection.Assembly.GetEntryAssembly().Location)
        Dim Estructuras = Path.Combine(Programa, "Repositorio", "EDIFACT", "D93AS3")
        ' The structures folder is removed in the Finally only when this test created it.
        Dim Creada = Not Directory.Exists(Estructuras)
        Directory.CreateDirectory(Estructuras)
        Dim Xml = File.ReadAllText(Path.Combine(Programa, "Repositorio", "EDIFACT", "SegmentsD93AS3.xml"))
        Try
            For Each Tag In {"UNH", "CNI"}
                ' The +5 skips an opening tag such as "<CNI>", which is five characters for any
                ' three-letter tag. The substring then runs up to the closing tag, and each
                ' segment's definition becomes its own .dat file.
                Dim Inicio = Xml.IndexOf("<" & Tag & ">") + 5
                File.WriteAllText(Path.Combine(Estructuras, Tag & ".dat"), Xml.Substring(Inicio, Xml.IndexOf("</" & Tag & ">") - Inicio) & vbCrLf)
            Next
            ' The converter is given backslash paths, while the test writes and reads the files
            ' through slash paths.
            Dim Enlace = Path.Combine(Carpeta, "enlace.txt").Replace("/", "\")
            Dim Edi = Path.Combine(Carpeta, "enlace.edi").Replace("/", "\")
            ' Each line of the link file is a tag, "=", then comma-separated values. Empty values
            ' keep their place as consecutive commas.
            File.WriteAllText(Enlace.Replace("\", "/"), "UNH=1,ORDERS,D,93A,UN,EAN007,," & vbCrLf & "CNI=1,D'ANGELO,,,,C++" & vbCrLf)
            Dim Conversor As New clsConvertEANCOMLinkFile
            ' A return of 0S is success for the converter, in both directions.
            Assert.Equal(0S, Conversor.ConvertLinkFileToEANCOM(Enlace, Edi, ",", ""))
            ' The release character "?" goes before each apostrophe and "+" inside a value. The
            ' empty fields between the two values add no text, so "C++" becomes "C?+?+".
            Assert.Equal("UNH+1+ORDERS:D:93A:UN:EAN007'CNI+1+D?'ANGELO+C?+?+'", File.ReadAllText(Edi.Replace("\", "/")))
            Directory.CreateDirectory(Path.Combine(Carpeta, "temp"))
            Dim Vuelta = Path.Combine(Carpeta, "vuelta.txt")
            Assert.Equal(0S, Conversor.ConvertEANCOMToLinkFile(Edi, Vuelta, ",", ""))
            ' Reading back must remove the release characters and restore the empty fields, giving
            ' the original CNI line.
            Assert.Contains("CNI=1,D'ANGELO,,,,C++", File.ReadAllLines(Vuelta))
        Finally
            For Each Tag In {"UNH", "CNI"}
                File.Delete(Path.Combine(Estructuras, Tag & ".dat"))
            Next
            ' The .dat files are deleted first, so the folder is empty when it is removed.
            If Creada Then Directory.Delete(Estructuras)
        End Try
    End Sub
End Class
