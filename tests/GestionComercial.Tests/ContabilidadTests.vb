Imports System.IO
Imports System.Windows.Forms
Imports GestionComercial

' Accounting export: Contabilidad.Contabilizar writes the fixed-width accounting file of the ticked invoices
' (as frmContabilidad.GenerarFichero calls it) and marks them as posted; where it stops, the window says why.
Public Class ContabilidadTests

    ''' <summary>
    ''' Account-code length passed to every export call. The seeded accounts, such as 4300002001 and
    ''' 7000000000, all have ten digits, so calls with this value pass the digit check that
    ''' LasReglasDeCodigosSeComprueban makes fail with 8.
    ''' </summary>
    Private Const Digitos As Integer = 10

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this setup runs again before every test. It
    ''' resets the VAT type 01 accounts and rewrites the customers, the article and the invoices,
    ''' each with Contabilizada 0. This undoes what an earlier test changed, such as the NULL VAT
    ''' account left by GenerarFicheroConUnTipoDeIvaSinCuentaDiceElError.
    ''' </summary>
    Public Sub New()
        BaseDatosPruebas.Preparar()
        ' Exactly one TiposIva row must be NIVA 01. Its sales VAT account 4770000021 is the one
        ' the first test expects on each VAT line.
        Assert.Equal(1, ModuloComun.EjecutaSQL("UPDATE TiposIva SET Subcuenta='4770000021', SubcuentaRecargo='4770000052' WHERE NIVA='01'"))
        DatosFacturasPruebas.Cliente("002001", "Tejidos Norte SL", "4300002001", "001")
        ' An empty account is stored by Cliente as NULL, so any invoice of customer 002002 stops
        ' the export.
        DatosFacturasPruebas.Cliente("002002", "Sin Cuenta SA", "", "001")
        DatosFacturasPruebas.Articulo(92001, "CAM-01", "Camisa", "61051000", 0.25D)
        ' Amounts from Factura: Z260901 is 10 x 10.00 = 100.00 base, 21.00 VAT and 121.00 total.
        ' Z260902 is 4 x 12.50 = 50.00, 10.50 and 60.50. Z260903 is 1 x 5.00 for the customer
        ' without an account.
        DatosFacturasPruebas.Factura("Z260901", "002001", "001", New Date(2026, 11, 10), 92001, "CAM-01", "61051000", 10, 10D)
        DatosFacturasPruebas.Factura("Z260902", "002001", "001", New Date(2026, 11, 12), 92001, "CAM-01", "61051000", 4, 12.5D)
        DatosFacturasPruebas.Factura("Z260903", "002002", "001", New Date(2026, 11, 13), 92001, "CAM-01", "61051000", 1, 5D)
    End Sub

    ''' <summary>
    ''' Builds the checkbox ListView that the Contabilizar methods read, with one ticked item per
    ''' invoice number as its text. Called with no numbers, it gives the empty list that
    ''' SinVencimientosMarcadosLaExportacionLoDice uses.
    ''' </summary>
    Private Shared Function Lista(ByVal ParamArray Facturas() As String) As ListView
        Dim Tabla As New ListView With {.CheckBoxes = True}
        For Each NFactura In Facturas
            Tabla.Items.Add(NFactura).Checked = True
        Next
        Return Tabla
    End Function

    ''' <summary>
    ''' The table has only the Nombre and SubCuenta columns and no rows; the seeded invoices all
    ''' carry ImporteRetencion 0.
    ''' </summary>
    Private Shared Function Retenciones() As DataSet
        Dim ds As New DataSet
        Dim t = ds.Tables.Add("Retenciones")
        t.Columns.Add("Nombre")
        t.Columns.Add("SubCuenta")
        Return ds
    End Function

    ''' <summary>
    ''' ISNULL turns a NULL flag into 0, so an invoice never posted reads False. Rows(0) throws if
    ''' the invoice number is not in Facturas.
    ''' </summary>
    Private Shared Function Contabilizada(ByVal NFactura As String) As Boolean
        Dim t As New DataTable
        ModuloComun.ConsultaSQL("SELECT ISNULL(Contabilizada,0) AS C FROM Facturas WHERE NFactura='" & NFactura & "'", t, -1)
        Return CBool(t.Rows(0)("C"))
    End Function

    ''' <summary>
    ''' Posts Z260901 and Z260902 in one call and checks the fixed-width lines field by field
    ''' through their character offsets.
    ''' </summary>
    <Fact>
    Public Sub DosFacturasDanSusAsientosYQuedanContabilizadas()
        ' A GUID in "N" format (32 hex digits) gives each run a file of its own, so no test reads
        ' another run's output.
        Dim Ruta = Path.Combine(Path.GetTempPath(), "contab_" & Guid.NewGuid().ToString("N") & ".txt")
        ' Z260903 is left out of the list, so it must stay unposted; that is checked at the end.
        Dim Res = New Contabilidad().Contabilizar(Lista("Z260901", "Z260902"), Ruta, "7000000000", "", New DataSet, Retenciones(), Digitos)
        ' An empty string means success; any other value is the message the window would show.
        Assert.Equal("", Res)
        Dim Lineas = File.ReadAllLines(Ruta)
        ' Per invoice: customer (debit total), sales (credit base), VAT (credit quota and its base); the VAT type
        ' (IVA 21%) has no equivalence surcharge, so no surcharge line.
        Assert.Equal(6, Lineas.Length)
        ' Field offsets within a line: subaccount from character 14 (12 wide), debit from 238 and
        ' credit from 254 (16 wide each). Each field is trimmed of its padding.
        Dim Debe = Function(l As String) l.Substring(238, 16).Trim()
        Dim Haber = Function(l As String) l.Substring(254, 16).Trim()
        Dim Subcuenta = Function(l As String) l.Substring(14, 12).Trim()
        ' Entry 1, invoice Z260901: 10 x 10.00 at 21%.
        Assert.Equal("     120261110", Lineas(0).Substring(0, 14))
        Assert.Equal("4300002001", Subcuenta(Lineas(0)))
        ' The 25-character concept is "N/FRA. " (7) + the invoice number (7) + a space, which
        ' leaves 10 characters of the name. "Tejidos Norte SL" is therefore cut to "Tejidos No".
        Assert.Equal("N/FRA. Z260901 Tejidos No", Lineas(0).Substring(54, 25))
        ' The customer line debits the invoice total: 100.00 base + 21.00 VAT = 121.00.
        Assert.Equal("121.00", Debe(Lineas(0)))
        Assert.Equal("0.00", Haber(Lineas(0)))
        Assert.Equal("7000000000", Subcuenta(Lineas(1)))
        Assert.Equal("0.00", Debe(Lineas(1)))
        Assert.Equal("100.00", Haber(Lineas(1)))
        Assert.Equal("4770000021", Subcuenta(Lineas(2)))
        ' The VAT line carries the customer account at offset 26 as its counterpart.
        Assert.Equal("4300002001", Lineas(2).Substring(26, 12).Trim())
        Assert.Equal("21.00", Haber(Lineas(2)))
        ' The VAT line also carries its taxable base, 100.00, in the 16 characters at offset 270.
        Assert.Equal("100.00", Lineas(2).Substring(270, 16).Trim())
        ' The ten characters at offset 119 hold two five-character rates: 21.00, the VAT type's
        ' rate, followed by 00.00.
        Assert.Equal("21.0000.00", Lineas(2).Substring(119, 10))
        ' Entry 2, invoice Z260902: 4 x 12.50.
        Assert.Equal("     220261112", Lineas(3).Substring(0, 14))
        Assert.Equal("60.50", Debe(Lineas(3)))
        Assert.Equal("50.00", Haber(Lineas(4)))
        Assert.Equal("10.50", Haber(Lineas(5)))
        ' Debits equal credits in each entry.
        For Each Asiento In {0, 3}
            Dim d As Decimal = 0, h As Decimal = 0
            For k = Asiento To Asiento + 2
                ' The invariant culture makes the file's "." read as a decimal point whatever the
                ' machine's culture is.
                d += Decimal.Parse(Debe(Lineas(k)), Globalization.CultureInfo.InvariantCulture)
                h += Decimal.Parse(Haber(Lineas(k)), Globalization.CultureInfo.InvariantCulture)
            Next
            Assert.Equal(d, h)
        Next
        ' Only the listed invoices are marked; Z260903 keeps the 0 that Factura wrote.
        Assert.True(Contabilizada("Z260901"))
        Assert.True(Contabilizada("Z260902"))
        Assert.False(Contabilizada("Z260903"))
    End Sub

    ''' <summary>The invoices window lists a posted invoice as posted (CASE ISNULL(Contabilizada,'0') WHEN '1') and its
    ''' commissions as not settled (CASE ISNULL(ComisionesLiquidadas,'False') WHEN 'False').</summary>
    <Fact>
    Public Sub UnaFacturaContabilizadaSeListaComoContabilizada()
        ' Z260901 is posted first, so the grid has one posted invoice (Z260901) and one unposted
        ' invoice (Z260903) to compare.
        Assert.Equal("", New Contabilidad().Contabilizar(Lista("Z260901"), Path.Combine(Path.GetTempPath(), "contab_" & Guid.NewGuid().ToString("N") & ".txt"),
                                                         "7000000000", "", New DataSet, Retenciones(), Digitos))
        ' frmFacturas opens as an MDI child of a bare MDI container form, and Using disposes both
        ' at the end.
        Using Principal = FormulariosPrueba.Abrir(New Form With {.IsMdiContainer = True}), f = FormulariosPrueba.Abrir(New frmFacturas With {.MdiParent = Principal})
            ' RedibujaTabla fills dgFacturas from the database before its rows are read.
            FormulariosPrueba.Llamar(f, "RedibujaTabla")
            ' Single fails the test if the invoice is missing from the grid or appears twice.
            Dim Fila = Function(NFactura As String) f.dgFacturas.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells(f.cNFactura.Index).Value) = NFactura)
            Assert.Equal("Sí", CStr(Fila("Z260901").Cells(f.cContabilidad.Index).Value))
            Assert.Equal("No", CStr(Fila("Z260903").Cells(f.cContabilidad.Index).Value))
            ' The commissions column shows an upper-case "NO", unlike the "No" of the posting
            ' column.
            Assert.Equal("NO", CStr(Fila("Z260901").Cells(f.cComisionesLiquidadas.Index).Value))
        End Using
    End Sub

    <Fact>
    Public Sub UnClienteSinCodigoContableDetieneLaExportacionSinMarcarNada()
        Dim Ruta = Path.Combine(Path.GetTempPath(), "contab_" & Guid.NewGuid().ToString("N") & ".txt")
        ' Z260903 belongs to customer 002002, whose account is NULL.
        Dim Res = New Contabilidad().Contabilizar(Lista("Z260903"), Ruta, "7000000000", "", New DataSet, Retenciones(), Digitos)
        Assert.Equal("Debe introducir el código contable para el cliente 002002", Res)
        ' The export is refused and nothing is marked as posted.
        Assert.False(Contabilizada("Z260903"))
    End Sub

    <Fact>
    Public Sub LasReglasDeCodigosSeComprueban()
        ' One path serves both calls, so the first call must leave no file behind.
        Dim Ruta = Path.Combine(Path.GetTempPath(), "contab_" & Guid.NewGuid().ToString("N") & ".txt")
        ' No sales account: nothing is written.
        Assert.Equal("Debe introducir el código contable para ventas",
                     New Contabilidad().Contabilizar(Lista("Z260901"), Ruta, "", "", New DataSet, Retenciones(), Digitos))
        ' The missing sales account is caught before the file is created.
        Assert.False(File.Exists(Ruta))
        ' The customer account must have exactly the configured number of digits.
        Assert.Equal("El número de dígitos para el código contable del cliente 002001 debe ser 8",
                     New Contabilidad().Contabilizar(Lista("Z260901"), Ruta, "70000000", "", New DataSet, Retenciones(), 8))
        ' The sales account "70000000" has the 8 digits asked for, so the check goes on to the
        ' customer. The customer's 10-digit account fails it, and the invoice stays unposted.
        Assert.False(Contabilizada("Z260901"))
    End Sub
    ''' <summary>A purchase invoice of supplier NProveedor: 100.00 of goods of expense type 9 (purchases of yarn; its name differs from the seeded COMPRAS, as dlgTiposGastos keeps names apart), 21% VAT.</summary>
    Private Shared Sub FacturaProveedor(ByVal NFactura As String, ByVal NProveedor As String, ByVal CodContable As String)
        ' Removes the supplier, the invoice's rows in its three tables and expense type 9 first,
        ' so the helper can run again with the same numbers.
        For Each Orden In {"DELETE FROM Proveedores WHERE NProveedor='" & NProveedor & "'", "DELETE FROM FacturasEntrada WHERE NFactura='" & NFactura & "'",
                         "DELETE FROM DetalleFacturaEntrada WHERE NFactura='" & NFactura & "'", "DELETE FROM IvaFacturaEntrada WHERE NFactura='" & NFactura & "'",
                         "DELETE FROM TiposGastos WHERE Codigo=9"}
            ModuloComun.EjecutaSQL(Orden)
        Next
        ' The purchase account 6000000000 of expense type 9 is the one the supplier test looks for
        ' among the lines.
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO TiposGastos (Codigo, Nombre, Subcuenta) VALUES (9, 'Compras de hilo', '6000000000')"))
        ' An empty CodContable is stored as NULL, which is the case
        ' UnProveedorSinCodigoContableDetieneLaExportacion needs.
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO Proveedores (NProveedor, Nombre, CodContable, CIF) VALUES ('" & NProveedor & "', 'Hilaturas Sur', " &
                                               If(CodContable = "", "NULL", "'" & CodContable & "'") & ", 'B7654321')"))
        ' Header figures: base 100, VAT 21, total 121 and NGasto '9', not yet posted
        ' (Contabilizada 0). The detail and VAT rows below repeat the same amounts.
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO FacturasEntrada (NFactura, NProveedor, FacturaProveedor, Fecha, Importe, BaseImponible, ImporteIVA, ImporteRecargo, ImporteRetencion, " &
                                               "Total, Descuento2, TipoIva, TipoRetencion, NGasto, GastosPorLinea, Contabilizada) VALUES ('" & NFactura & "', '" & NProveedor & "', 'FP-77', " &
                                               "'15/11/2026', 100, 100, 21, 0, 0, 121, 0, '01', '01', '9', 0, 0)"))
        ' One line of 10 x 10 = 100, with expense type 9 and VAT type 01.
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO DetalleFacturaEntrada (NFactura, NConcepto, Concepto, Cantidad, Precio, Importe, TipoGasto, TipoIva) " &
                                               "VALUES ('" & NFactura & "', 1, 'Hilo', 10, 10, 100, 9, '01')"))
        ' VAT summary of the invoice: base 100 + quota 21 = total 121.
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO IvaFacturaEntrada (NFactura, TipoIva, BaseImponible, CuotaIva, CuotaRecargo, Total) VALUES ('" & NFactura & "', '01', 100, 21, 0, 121)"))
        ' Sets the input VAT account of type 01 to 4720000021, which the supplier test expects to
        ' see used.
        ModuloComun.EjecutaSQL("UPDATE TiposIva SET SubCuentaIVASoportado='4720000021' WHERE NIVA='01'")
    End Sub

    ''' <summary>
    ''' Same check as Contabilizada, but on FacturasEntrada.
    ''' </summary>
    Private Shared Function ProveedorContabilizada(ByVal NFactura As String) As Boolean
        Dim t As New DataTable
        ModuloComun.ConsultaSQL("SELECT ISNULL(Contabilizada,0) AS C FROM FacturasEntrada WHERE NFactura='" & NFactura & "'", t, -1)
        Return CBool(t.Rows(0)("C"))
    End Function

    <Fact>
    Public Sub UnaFacturaDeProveedorDaSuAsientoYQuedaContabilizada()
        ' Supplier 002001 is a separate row from customer 002001 and has its own account,
        ' 4000002001.
        FacturaProveedor("E260901", "002001", "4000002001")
        Dim Ruta = Path.Combine(Path.GetTempPath(), "contab_" & Guid.NewGuid().ToString("N") & ".txt")
        ' 6000000000 is passed as the purchase account.
        Dim Res = New Contabilidad().ContabilizarFacturasProveedor(Lista("E260901"), Ruta, "6000000000", "", "", New DataSet, Digitos)
        Assert.Equal("", Res)
        Dim Lineas = File.ReadAllLines(Ruta)
        ' Collects one subaccount per line; the order of the lines is not checked.
        Dim Subcuentas = Lineas.Select(Function(l) l.Substring(14, 12).Trim()).ToList()
        ' The supplier, the purchase account of the expense type and the input VAT account all take part.
        Assert.Contains("4000002001", Subcuentas)
        Assert.Contains("6000000000", Subcuentas)
        Assert.Contains("4720000021", Subcuentas)
        ' The entry balances: debits (purchase 100.00 + VAT 21.00) equal the supplier's credit 121.00.
        Dim Suma = Function(Desde As Integer) Lineas.Sum(Function(l) Decimal.Parse(l.Substring(Desde, 16).Trim(), Globalization.CultureInfo.InvariantCulture))
        ' 238 is the debit offset and 254 the credit offset.
        Assert.Equal(Suma(238), Suma(254))
        Assert.Equal(121D, Suma(238))
        Assert.True(ProveedorContabilizada("E260901"))
    End Sub

    <Fact>
    Public Sub UnProveedorSinCodigoContableDetieneLaExportacion()
        ' Supplier 002002 is created with a NULL account.
        FacturaProveedor("E260902", "002002", "")
        Dim Ruta = Path.Combine(Path.GetTempPath(), "contab_" & Guid.NewGuid().ToString("N") & ".txt")
        Assert.Equal("Debe introducir el código contable para el proveedor 002002",
                     New Contabilidad().ContabilizarFacturasProveedor(Lista("E260902"), Ruta, "6000000000", "", "", New DataSet, Digitos))
        ' The refused invoice stays unposted.
        Assert.False(ProveedorContabilizada("E260902"))
    End Sub

    ' Generar Fichero in frmContabilidad, on the rows and paths Marcar sets; dlgSubCuentas shows the accounting
    ' settings and the user accepts them. Gives the messages shown.
    Private Shared Function GenerarFichero(ByVal Marcar As Action(Of frmContabilidad)) As List(Of String)
        ' The Marcar callback ticks rows and sets the output paths on this form before the button
        ' is pressed.
        Dim f = FormulariosPrueba.Abrir(New frmContabilidad)
        ' A Windows Forms timer ticks through the message loop, which the modal dlgSubCuentas
        ' keeps running. Every 200 ms it can find the dialog and click Aceptar while
        ' btnAceptar.PerformClick is still blocked.
        Dim Reloj As New Timer With {.Interval = 200}
        AddHandler Reloj.Tick, Sub()
                                   For Each d As Form In Application.OpenForms
                                       ' Only the first visible dlgSubCuentas is clicked on each
                                       ' tick.
                                       If TypeOf d Is dlgSubCuentas AndAlso d.Visible Then CType(d, dlgSubCuentas).btnAceptar.PerformClick() : Exit For
                                   Next
                               End Sub
        Using Aviso As New Avisos(DialogResult.Yes)
            Try
                Marcar(f)
                ' Started only after Marcar, so it cannot accept the settings before the rows and
                ' paths are set.
                Reloj.Start()
                f.btnAceptar.PerformClick()
                ' The Return is inside Try, so the Finally block runs before the caller gets the
                ' texts.
                Return Aviso.Textos
            Finally
                Reloj.Dispose()
                f.Close()
                ' Deletes the settings the calling test inserted, so each caller inserts its own
                ' beforehand.
                ModuloComun.EjecutaSQL("DELETE FROM Subcuentas")
            End Try
        End Using
    End Function

    <Fact>
    Public Sub ElIvaSembradoSeGuardaConSusCuentasDesdeTiposDeIva()
        ' Tablas auxiliares > Tipos de IVA: IVA 21%, Modificar, its four accounts, Guardar.
        Using d = FormulariosPrueba.Abrir(New dlgTiposIVA), Aviso As New Avisos()
            ' Picks the row whose second column is "IVA 21%"; Single fails if the name is missing
            ' or repeated.
            d.Tabla.Items.Cast(Of ListViewItem)().Single(Function(i) i.SubItems(1).Text = "IVA 21%").Selected = True
            ' DoEvents lets the selection events run before Modificar reads the selected row.
            Application.DoEvents()
            d.btnModificar.PerformClick()
            d.txtCuenta.Text = "4770000121"
            d.txtCuentaRecargo.Text = "4770000152"
            d.txtCuentaIVASoportado.Text = "4720000121"
            d.txtCuentaRecSoportado.Text = "4720000152"
            d.btnGuardar.PerformClick()
            ' No message shown means nothing in the four accounts was rejected.
            Assert.Empty(Aviso.Textos)
        End Using
        Dim Cuentas As New DataTable
        ModuloComun.ConsultaSQL("SELECT Subcuenta, SubcuentaRecargo, SubCuentaIVASoportado, SubcuentaRecargoSoportado FROM TiposIva WHERE Nombre='IVA 21%'", Cuentas, -1)
        ' The values are compared in the order of the SELECT's columns.
        Assert.Equal({"4770000121", "4770000152", "4720000121", "4720000152"}, Cuentas.Rows(0).ItemArray.Select(Function(c) CStr(c)).ToArray())
    End Sub

    <Fact>
    Public Sub GenerarFicheroConUnTipoDeIvaSinCuentaDiceElError()
        ' The accounting settings (Utilidades > Configuración Contabilidad) and a VAT type left without its account.
        ModuloComun.EjecutaSQL("DELETE FROM Subcuentas")
        ' Ten digits and the sales account 7000000000, matching the seeded accounts.
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO Subcuentas (Digitos, SubEmitidas) VALUES (10, '7000000000')"))
        ' Leaves VAT type 01 without its sales account; the next test's constructor sets it again.
        Assert.Equal(1, ModuloComun.EjecutaSQL("UPDATE TiposIva SET Subcuenta=NULL WHERE NIVA='01'"))
        Dim Textos = GenerarFichero(Sub(f)
                                        ' Ticks Z260901 and unticks every other listed invoice.
                                        For Each Item As ListViewItem In f.Tabla.Items
                                            Item.Checked = (Item.Text = "Z260901")
                                        Next
                                        f.lblRuta.Text = Path.Combine(Path.GetTempPath(), "contab_" & Guid.NewGuid().ToString("N") & ".txt")
                                    End Sub)
        ' Only part of the message is matched.
        Assert.Contains(Textos, Function(t) t.Contains("Debe introducir el código contable para el valor de tipo de IVA"))
        Assert.False(Contabilizada("Z260901"))
    End Sub

    <Fact>
    Public Sub DosCobrosDeBancosDistintosDanAsientosCuadrados()
        ' Two collected receipts (Remesa), one with the bank account 01 and one with <NINGUNO>, as dlgCobrarVencimiento
        ' stores them (NEntidad '01' and '<N'): each is an entry of its own, whose bank line carries its own amount.
        ModuloComun.EjecutaSQL("DELETE FROM Subcuentas")
        ' Adds the collections account 5700000000 to the sales account.
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO Subcuentas (Digitos, SubEmitidas, SubCobros) VALUES (10, '7000000000', '5700000000')"))
        ModuloComun.EjecutaSQL("DELETE FROM Entidades WHERE Codigo='01'")
        ' Bank 01 has its own account, 5720000001, which the receipt collected through it must
        ' use.
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO Entidades (Codigo, Nombre, Subcuenta) VALUES ('01', 'Banco Prueba', '5720000001')"))
        ' Each pair holds an invoice number and the NEntidad its receipt is stored with.
        For Each Cobro In {({"Z260904", "01"}), ({"Z260905", "<N"})}
            ' Each invoice is 10 x 10.00 + 21% VAT = 121.00.
            DatosFacturasPruebas.Factura(Cobro(0), "002001", "001", New Date(2026, 11, 14), 92001, "CAM-01", "61051000", 10, 10D)
            ' Marks the invoice's single due date as collected in full, so CantidadCobrada is
            ' 121.00.
            Assert.Equal(1, ModuloComun.EjecutaSQL("UPDATE VencimientosFacturas SET Cobrado='1', FechaCobro='15/12/2026', CantidadCobrada=Total, Clase='2', NEntidad='" &
                                                   Cobro(1) & "' WHERE NFactura='" & Cobro(0) & "'"))
        Next
        Dim Ruta = Path.Combine(Path.GetTempPath(), "contab_" & Guid.NewGuid().ToString("N") & ".txt")
        Dim Textos = GenerarFichero(Sub(f)
                                        ' Selects TabPage1, then ticks each item of Tabla2 whose
                                        ' text starts with Z26090.
                                        f.Tabcontrol1.SelectedTab = f.TabPage1
                                        For Each Item As ListViewItem In f.Tabla2.Items
                                            Item.Checked = Item.Text.StartsWith("Z26090")
                                        Next
                                        f.lblRuta.Text = Ruta
                                        ' The second path takes the first path's name with a .sub
                                        ' extension.
                                        f.lblRuta2.Text = Path.ChangeExtension(Ruta, ".sub")
                                    End Sub)
        Assert.Contains(Textos, Function(t) t.Contains("El archivo ha sido generado con éxito"))
        Dim Lineas = File.ReadAllLines(Ruta)
        Dim Importe = Function(l As String, Desde As Integer) Decimal.Parse(l.Substring(Desde, 16).Trim(), Globalization.CultureInfo.InvariantCulture)
        ' Four lines: two entries of two lines each.
        Assert.Equal(4, Lineas.Length)
        ' The first six characters are the entry number, so each group is one entry, and each
        ' balances at 121.00.
        For Each Asiento In Lineas.GroupBy(Function(l) l.Substring(0, 6))
            Assert.Equal(121D, Asiento.Sum(Function(l) Importe(l, 238)))
            Assert.Equal(121D, Asiento.Sum(Function(l) Importe(l, 254)))
        Next
        ' The receipt collected through bank 01 debits that bank's account with its own 121.00.
        Assert.Contains(Lineas, Function(l) l.Substring(14, 12).Trim() = "5720000001" AndAlso Importe(l, 238) = 121D)
    End Sub

    ''' <summary>A credit note (negative amounts) exported for A3: every amount field carries its own sign before its zero
    ''' padding ("-0000000121.00"), never a "+" with the minus inside the padding ("+0000000-121.00").</summary>
    <Fact>
    Public Sub UnAbonoSeExportaAA3ConSuSigno()
        ' Supplier 002003 keeps this invoice apart from the other tests' suppliers.
        FacturaProveedor("E260903", "002003", "4000002003")
        ' Turns the header into a credit note: -100 base, -21 VAT, -121 total.
        ModuloComun.EjecutaSQL("UPDATE FacturasEntrada SET Importe=-100, BaseImponible=-100, ImporteIVA=-21, Total=-121 WHERE NFactura='E260903'")
        ModuloComun.EjecutaSQL("UPDATE IvaFacturaEntrada SET BaseImponible=-100, CuotaIva=-21, Total=-121 WHERE NFactura='E260903'")
        ' -2 x 10.00 = -20.00 base; the VAT rounds to -4.20, giving a -24.20 total.
        DatosFacturasPruebas.Factura("Z260906", "002001", "001", New Date(2026, 11, 16), 92001, "CAM-01", "61051000", -2, 10D)
        ' The Finally block removes both invoices even if an assertion fails. Z260906 also starts
        ' with Z26090, the prefix the receipts test ticks by.
        Try
            Dim Proveedor = Path.Combine(Path.GetTempPath(), "contab_" & Guid.NewGuid().ToString("N") & ".txt")
            Dim Cliente = Path.Combine(Path.GetTempPath(), "contab_" & Guid.NewGuid().ToString("N") & ".txt")
            Assert.Equal("", New Contabilidad().ContabilizarFacturasProveedorA3(Lista("E260903"), Proveedor, "6000000000", "", "", New DataSet, Digitos))
            Assert.Equal("", New Contabilidad().ContabilizarA3(Lista("Z260906"), Cliente, "7000000000", "", "", New DataSet, Retenciones(), Digitos))
            Dim Lineas = File.ReadAllLines(Proveedor).Concat(File.ReadAllLines(Cliente)).ToList()
            ' The pattern matches a sign, any zeros and then a minus, so "+0000000-121.00" matches
            ' and "-0000000121.00" does not.
            Assert.DoesNotContain(Lineas, Function(l) Text.RegularExpressions.Regex.IsMatch(l, "[+-]0*-"))
            ' Supplier: total, base and VAT; customer: total, sales and VAT.
            For Each Importe In {"-0000000121.00", "-0000000100.00", "-0000000021.00", "-0000000024.20", "-0000000020.00", "-0000000004.20"}
                Assert.Contains(Lineas, Function(l) l.Contains(Importe))
            Next
        Finally
            For Each Tabla In {"Facturas", "DetalleFactura", "IvaFactura", "VencimientosFacturas"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NFactura='Z260906'")
            Next
            For Each Tabla In {"FacturasEntrada", "DetalleFacturaEntrada", "IvaFacturaEntrada"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NFactura='E260903'")
            Next
            ModuloComun.EjecutaSQL("DELETE FROM Proveedores WHERE NProveedor='002003'")
        End Try
    End Sub

    ''' <summary>Generar Fichero on the collections, payments or returns tab with no row ticked: the export says so instead of
    ''' failing.</summary>
    <Fact>
    Public Sub SinVencimientosMarcadosLaExportacionLoDice()
        Dim Ruta = Path.Combine(Path.GetTempPath(), "contab_" & Guid.NewGuid().ToString("N") & ".txt")
        Dim Bancos As New DataSet
        ' Bancos has an empty Bancos table, so no bank data is available.
        Bancos.Tables.Add("Bancos")
        Dim Cont As New Contabilidad
        ' Each of the four export methods must return a non-empty message for an empty list.
        Assert.NotEqual("", Cont.ContabilizarPagosA3(Lista(), Ruta, "5700000000", Digitos, Bancos))
        Assert.NotEqual("", Cont.ContabilizarPagosFacturasA3(Lista(), Ruta, "5700000000", Digitos, Bancos))
        Assert.NotEqual("", Cont.ContabilizarPagosFacturas(Lista(), Ruta, "5700000000", Digitos, Bancos))
        Assert.NotEqual("", Cont.ContabilizarDevoluciones(Lista(), Ruta))
    End Sub
End Class
