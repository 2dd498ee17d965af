Imports System.IO
Imports System.Windows.Forms
Imports GestionComercial

' Listings: frmListadoVentasArtFacturas (sales by article over invoices) filtered as a user filters it, then
' printed: its Crystal report (the report stand-in) is filled from the listing and shown in dlgImprimir's viewer,
' from which the test exports it.
Public Class ListadosTests

    ''' <summary>
    ''' xUnit makes a new instance of the class for each test, so the database is prepared and the
    ''' two customers, the article and the two October 2026 invoices are laid down again before
    ''' every test. Z261801 and Z261802 are the invoices the listing, statistics and
    ''' designed-listing tests count on.
    ''' </summary>
    Public Sub New()
        BaseDatosPruebas.Preparar()
        ' The program's settings object, made at its start (frmPrincipal) before any listing opens.
        If ModuloComun.Aplicacion Is Nothing Then ModuloComun.Aplicacion = New clsAplicacion
        DatosFacturasPruebas.Cliente("001801", "Moda Centro", "4300001801", "001")
        DatosFacturasPruebas.Cliente("001802", "Boutique Este", "4300001802", "001")
        DatosFacturasPruebas.Articulo(91801, "LST-01", "Pantalon listado", "62034235", 0.6D)
        ' Z261801 sells 10 units at 20.00 and Z261802 sells 5 units at 22.00. The sums checked
        ' below, 15 units and 310.00, come from these two lines.
        DatosFacturasPruebas.Factura("Z261801", "001801", "001", New Date(2026, 10, 5), 91801, "LST-01", "62034235", 10, 20D)
        DatosFacturasPruebas.Factura("Z261802", "001802", "001", New Date(2026, 10, 25), 91801, "LST-01", "62034235", 5, 22D)
    End Sub

    ''' <summary>
    ''' Find with True searches the whole control tree, not only the form's direct children, and the
    ''' first match is taken. If no control has that name, indexing the empty array throws
    ''' IndexOutOfRangeException, and if the type differs CType throws InvalidCastException, so a
    ''' renamed or retyped control makes the test fail at once.
    ''' </summary>
    Private Shared Function Control(Of T As Control)(ByVal f As Form, ByVal Nombre As String) As T
        Return CType(f.Controls.Find(Nombre, True)(0), T)
    End Function

    ''' <summary>
    ''' Gives back the sales-by-article form still open, with its article and date filters applied.
    ''' The caller owns the form and closes it in its Finally block.
    ''' </summary>
    Private Shared Function Filtrar(ByVal Desde As Date, ByVal Hasta As Date) As frmListadoVentasArtFacturas
        Dim f As New frmListadoVentasArtFacturas
        ' Show runs the form's Load before any filter is set, so the values the test sets
        ' afterwards are the ones in place when Filter is clicked.
        f.Show()
        Control(Of CheckBox)(f, "ckArticulo").Checked = True
        Control(Of TextBox)(f, "txtRefArticulo").Text = "LST-01"
        Control(Of CheckBox)(f, "ckFechaLiquidación").Checked = True
        Control(Of DateTimePicker)(f, "dtDesde").Value = Desde
        Control(Of DateTimePicker)(f, "dtHasta").Value = Hasta
        Control(Of Button)(f, "btnFiltrar").PerformClick()
        Return f
    End Function

    ''' <summary>Runs Imprimir (a print button's click) and gives back the report that dlgImprimir's viewer was given,
    ''' closing the dialog: the report stand-in keeps the data the program set on it.</summary>
    Private Shared Function InformeImpreso(ByVal Imprimir As Action) As Object
        ' Informe is captured by the tick handler's closure and stays Nothing unless a visible
        ' dlgImprimir is found.
        Dim Informe As Object = Nothing
        ' A Windows Forms timer ticks on the UI thread from whichever message loop is running,
        ' including a modal dialog's, so its handler can reach dlgImprimir while Imprimir is still
        ' blocked inside the dialog.
        Dim Reloj As New Timer With {.Interval = 200}
        AddHandler Reloj.Tick, Sub()
                                   For Each d As Form In Application.OpenForms
                                       ' The dialog is matched by its type name. Visible leaves
                                       ' out a dialog that is not yet shown or is already closing.
                                       If d.GetType().Name = "dlgImprimir" AndAlso d.Visible Then
                                           ' The timer is stopped first, so a later tick cannot
                                           ' find the same dialog again while it is closing.
                                           Reloj.Stop()
                                           ' Visor is typed Object, so ReportSource is reached by
                                           ' late binding. The control named Impresora is the
                                           ' viewer the report was handed to.
                                           Dim Visor As Object = d.Controls.Find("Impresora", True)(0)
                                           Informe = Visor.ReportSource
                                           d.Close()
                                           Exit For
                                       End If
                                   Next
                               End Sub
        Reloj.Start()
        ' By the time this call returns, the handler has had its chance to run. If no dialog ever
        ' opened, Informe is still Nothing.
        Imprimir()
        ' The timer is also stopped here, for the case where no dialog appeared, so it does not
        ' keep polling after the helper returns.
        Reloj.Stop()
        ' A missing dialog fails here with a readable message, instead of as a null reference in
        ' the caller.
        Assert.True(Informe IsNot Nothing, "dlgImprimir no se abrió")
        Return Informe
    End Function

    <Fact>
    Public Sub LasVentasDeDosFacturasSeSumanPorArticuloYSeImprimen()
        ' 1 to 31 October 2026 takes in both constructor invoices, dated 5 and 25 October.
        Dim f = Filtrar(New Date(2026, 10, 1), New Date(2026, 10, 31))
        Try
            ' 10 x 20.00 + 5 x 22.00 = 310.00 over 15 units.
            Assert.Equal("15", Control(Of Label)(f, "lbTotalVendido").Text)
            ' The expected text is formatted with the current culture, so the check holds whatever
            ' decimal and group separators the machine uses.
            Assert.Equal((310D).ToString("#,##0.00"), Control(Of Label)(f, "lbImporteVendido").Text)

            ' Print: the report goes to dlgImprimir's viewer; the test exports it from there.
            Dim Ruta = Path.Combine(Path.GetTempPath(), "listado_" & Guid.NewGuid().ToString("N") & ".csv")
            ' The print button is on the window's tool strip.
            Dim Informe = InformeImpreso(Sub() FormulariosPrueba.Miembro(Of ToolStripButton)(f, "btnImprimir").PerformClick())
            ' ExportToDisk is reached late-bound on the Object the helper returned. The file name
            ' carries a new GUID, so an export left over from an earlier run is never read.
            Informe.ExportToDisk(10, Ruta) ' CharacterSeparatedValues
            Dim Texto = File.ReadAllText(Ruta)
            ' The article's reference and description in the export show that the report was
            ' filled from the filtered listing, not left empty.
            Assert.Contains("LST-01", Texto)
            Assert.Contains("Pantalon listado", Texto)
        Finally
            ' The form is closed in Finally, so a failed assertion does not leave it open for the
            ' next test.
            f.Close()
        End Try
    End Sub

    ''' <summary>Listados > Listado de Artículos > Generar Lista, printed with Imprimir on its viewer's toolbar (the window
    ''' has no print button of its own): the printed pages hold the listed articles.</summary>
    <Fact>
    Public Sub ElListadoDeArticulosSeImprimeDesdeLaBarraDeSuVisor()
        DatosAlmacenPruebas.Preparar()
        ' The printout is searched at the end for REF91811 and REF91812, the references these two
        ' new articles carry.
        DatosAlmacenPruebas.NuevoArticulo(91811)
        DatosAlmacenPruebas.NuevoArticulo(91812)
        ' The list of printed outputs is taken before printing and subtracted afterwards, which
        ' isolates the single file this print produces.
        Dim Antes = PresupuestosTests.Impresiones()
        FormulariosPrueba.EnVentanaPrincipal(
            Sub(Ventana)
                ' The listing is opened through the main window's AbrirVentana, the way its menu
                ' does, so it becomes an MDI child of that window.
                FormulariosPrueba.Llamar(Ventana, "AbrirVentana", "frmListadoArticulos", False, "")
                ' Single fails the test if the window opened none or more than one of these
                ' listings.
                Dim f = Ventana.MdiChildren.OfType(Of frmListadoArticulos)().Single()
                Control(Of Button)(f, "btnFiltrar").PerformClick()
                ' The toolbar is the only ToolStrip inside the viewer control named Impresora;
                ' Single also fails if there are several.
                Dim Barra = Control(Of Control)(f, "Impresora").Controls.OfType(Of ToolStrip)().Single()
                ' The viewer asks for a printer: its dialog is answered with OK.
                Dim Reloj As New Timer With {.Interval = 200}
                AddHandler Reloj.Tick, Sub()
                                           ' ToArray copies the modal forms before any button is
                                           ' clicked, because closing a dialog changes
                                           ' Application.OpenForms while the loop would still be
                                           ' walking it.
                                           For Each d In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToArray()
                                               Reloj.Stop()
                                               ' First throws if the modal dialog has no button
                                               ' whose text is exactly OK.
                                               d.Controls.OfType(Of Button)().First(Function(b) b.Text = "OK").PerformClick()
                                           Next
                                       End Sub
                Reloj.Start()
                ' The viewer's Imprimir item shows its printer dialog modally. The timer answers
                ' that dialog with OK, and this call returns once printing has gone through.
                Barra.Items.Cast(Of ToolStripItem)().Single(Function(b) b.Text = "Imprimir").PerformClick()
                Reloj.Stop()
            End Sub)
        ' Except keeps only the outputs that did not exist before, and Single requires that
        ' exactly one was produced.
        Dim Texto = File.ReadAllText(PresupuestosTests.Impresiones().Except(Antes).Single())
        Assert.Contains("REF91811", Texto)
        Assert.Contains("REF91812", Texto)
    End Sub

    <Fact>
    Public Sub UnPeriodoSinVentasDaCero()
        ' January 2030 holds none of the constructor's invoices, so nothing is listed.
        Dim f = Filtrar(New Date(2030, 1, 1), New Date(2030, 1, 31))
        Try
            ' With no rows, the units label is left empty rather than showing 0, while the amount
            ' label still shows 0 with two decimals.
            Assert.Equal("", Control(Of Label)(f, "lbTotalVendido").Text)
            Assert.Equal((0D).ToString("#,##0.00"), Control(Of Label)(f, "lbImporteVendido").Text)
        Finally
            f.Close()
        End Try
    End Sub
    ''' <summary>A designed listing (clsListadoDiseñado saved as frmDiseñadorListados saves it) with a date-range filter,
    ''' run in frmListadoPersonalizado as frmListadosPersonalizados opens it: the period's invoices, then an empty period.</summary>
    <Fact>
    Public Sub UnListadoDiseñadoMuestraLasFacturasDeSuPeriodo()
        ' Deleting by reference first lets the test run again after an earlier run left LST-DIS
        ' behind.
        ModuloComun.EjecutaSQL("DELETE FROM ListadosDiseñados WHERE Referencia='LST-DIS'")
        ' @Periodo in the listing SQL is where the filter's condition goes. The LIKE limits the
        ' rows to the Z2618 invoices made by this class.
        Dim Listado As New clsListadoDiseñado With {.Referencia = "LST-DIS", .Nombre = "Facturas del listado", .NombreInforme = "",
            .CodigoSQL = "SELECT NFactura, Total FROM Facturas WHERE NFactura LIKE 'Z2618%' AND @Periodo ORDER BY NFactura"}
        Dim Filtro = Listado.dtFiltros.NewFiltrosListadoDiseñadoRow()
        ' The Fecha_Inicio_Fin filter's condition, with @inicio and @fin taken from the chosen
        ' dates, replaces @Periodo. The October run must give both invoices, and the January 2030
        ' run none.
        Filtro.NFiltro = 1 : Filtro.Nombre = "Fecha" : Filtro.TipoFiltro = clsListadoDiseñado.TiposFiltrosListados.Fecha_Inicio_Fin
        Filtro.CodigoSQL = "Fecha BETWEEN '@inicio' AND '@fin'" : Filtro.VariableSQL = "@Periodo"
        Listado.dtFiltros.Rows.Add(Filtro)
        Dim Mensaje As String = ""
        ' Mensaje is passed as the assertion message, so a refused save shows its reason.
        Assert.True(Listado.Guardar(Mensaje), Mensaje)

        ' NListado is read after Guardar, which gives the listing its number; the form opens the
        ' listing named by NListadoCargar.
        Dim f As New frmListadoPersonalizado With {.NListadoCargar = Listado.NListado}
        f.Show()
        Try
            ' Ticking ch1 switches the date filter on; dpInicio1 and dpFin1 set its range.
            Control(Of CheckBox)(f, "ch1").Checked = True
            Control(Of DateTimePicker)(f, "dpInicio1").Value = New Date(2026, 10, 1)
            Control(Of DateTimePicker)(f, "dpFin1").Value = New Date(2026, 10, 31)
            f.btnGenerarLista.PerformClick()
            Assert.Equal({"Z261801", "Z261802"}, f.dg.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("NFactura").Value)).ToArray())
            ' The invoice totals are their line amounts times 1.21: 10 x 20 = 200 gives 242.00,
            ' and 5 x 22 = 110 gives 133.10.
            Assert.Equal(242D + 133.1D, f.dg.Rows.Cast(Of DataGridViewRow).Sum(Function(r) CDec(r.Cells("Total").Value)))

            ' The same open listing is rerun with an empty period, so the grid must be cleared
            ' rather than keep October's rows.
            Control(Of DateTimePicker)(f, "dpInicio1").Value = New Date(2030, 1, 1)
            Control(Of DateTimePicker)(f, "dpFin1").Value = New Date(2030, 1, 31)
            f.btnGenerarLista.PerformClick()
            Assert.Equal(0, f.dg.Rows.Count)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub LasEstadisticasDeVentasDeUnArticuloSumanSusFacturas()
        Dim Dialogo As New dlgEstadisticas
        ' Aviso.Textos is checked empty near the end, so filtering must raise no notice.
        Using Aviso As New Avisos(DialogResult.OK)
            Try
                Dialogo.Show()
                Control(Of CheckBox)(Dialogo, "chNombre").Checked = True
                ' txtArticulo here takes the article number 91801, not its reference.
                Control(Of TextBox)(Dialogo, "txtArticulo").Text = "91801"
                Control(Of CheckBox)(Dialogo, "chFecha").Checked = True
                Control(Of DateTimePicker)(Dialogo, "dtDesde").Value = New Date(2026, 10, 1)
                Control(Of DateTimePicker)(Dialogo, "dtHasta").Value = New Date(2026, 10, 31)
                Control(Of Button)(Dialogo, "btnVerPedido").PerformClick()
                Dim Tabla = Control(Of ListView)(Dialogo, "TablaArt")
                Assert.Equal(1, Tabla.Items.Count)
                Assert.Equal("LST-01", Tabla.Items(0).SubItems(1).Text)
                ' These are the same 15 units and 310.00 as in the listing test. Here both values
                ' are shown with two decimals.
                Assert.Equal((15D).ToString("#,##0.00"), Control(Of Label)(Dialogo, "lbTotalCant").Text)
                Assert.Equal((310D).ToString("#,##0.00"), Control(Of Label)(Dialogo, "lbTotalImp").Text)
                Assert.Empty(Aviso.Textos)
            Finally
                Dialogo.Close()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub LasEstadisticasMensualesEmpiezanEnElMesYAñoActuales()
        Dim Dialogo As New dlgEstadisticas
        Using Aviso As New Avisos(DialogResult.OK)
            Try
                Dialogo.Show()
                ' NumericUpDown.Value is Decimal, so the expected year and month are converted
                ' with CDec to compare values of the same type.
                Assert.Equal(CDec(Year(Now)), Control(Of NumericUpDown)(Dialogo, "udAño2").Value)
                Assert.Equal(CDec(Month(Now)), Control(Of NumericUpDown)(Dialogo, "udMes2").Value)
            Finally
                Dialogo.Close()
            End Try
        End Using
    End Sub

    ''' <summary>The article statistics printed from the Artículos tab, and the month's sales: each article's profit is
    ''' its amount less its cost, the cost typed in frmArticulos (which keeps it per size and colour).</summary>
    <Fact>
    Public Sub ElBeneficioDeLasEstadisticasDeArticulosRestaSuCoste()
        DatosAlmacenPruebas.Preparar()
        ' The admin login must succeed before frmArticulos is used to change the article.
        Assert.True(ModuloComun.Validar("admin", "admin"))
        DatosAlmacenPruebas.NuevoArticulo(91803)
        ' frmArticulos saves an article of a family, with its sizes and colours (the no-group codes of dlgNuevoArticulo).
        ModuloComun.EjecutaSQL("DELETE FROM Familias WHERE NFamilia='93'")
        ModuloComun.EjecutaSQL("INSERT INTO Familias (NFamilia,Referencia,Nombre) VALUES ('93','EST','ESTADISTICAS')")
        ModuloComun.EjecutaSQL("UPDATE Articulos SET NFamilia='93', NGrupoTallas='00', NGrupoColores='00' WHERE NArticulo=91803")
        ' NArticuloInicial makes the form open on article 91803.
        Dim Ficha = FormulariosPrueba.Abrir(New frmArticulos With {.NArticuloInicial = 91803})
        Using Aviso As New Avisos(DialogResult.OK)
            Try
                Ficha.btnModificar.PerformClick()
                ' The cost of 5 is typed in edit mode. Because frmArticulos keeps the cost per
                ' size and colour, the query below must find exactly one PreciosCosteArticulos row
                ' with that cost.
                FormulariosPrueba.Escribir(Ficha, "txtPrecioCoste", "5")
                Ficha.btnGuardar.PerformClick()
                Assert.Empty(Aviso.Textos)
            Finally
                Ficha.Close()
            End Try
        End Using
        Dim Coste As New DataTable
        ' That row's Talla and Color are used for the invoice line, so the statistics can pair the
        ' units sold with the cost of that same size and colour.
        ModuloComun.ConsultaSQL("SELECT Talla, Color FROM PreciosCosteArticulos WHERE NArticulo='91803' AND PrecioCoste=5", Coste, -1)
        Assert.Equal(1, Coste.Rows.Count)
        ' 3 units at 10.00 of the size and colour that cost 5: amount 30, profit 15.
        DatosFacturasPruebas.Factura("Z261803", "001801", "001", New Date(2026, 11, 5), 91803, "REF91803", "62034235", 3, 10D, CStr(Coste.Rows(0)("Talla")), CStr(Coste.Rows(0)("Color")))

        Dim Dialogo As New dlgEstadisticas
        Using Aviso As New Avisos(DialogResult.OK)
            Try
                Dialogo.Show()
                ' chNombreBen is the dialog's TabControl. The Artículos tab is selected before its
                ' controls are filled.
                Control(Of TabControl)(Dialogo, "chNombreBen").SelectedTab = Control(Of TabPage)(Dialogo, "tArticulos")
                Control(Of CheckBox)(Dialogo, "chNombre").Checked = True
                Control(Of TextBox)(Dialogo, "txtArticulo").Text = "91803"
                ' An Enter key press in txtArticulo is simulated by calling the handler directly
                ' with an Enter KeyEventArgs and the dialog as sender.
                FormulariosPrueba.Llamar(Dialogo, "txtArticulo_KeyDown", Dialogo, New KeyEventArgs(Keys.Enter))
                Control(Of CheckBox)(Dialogo, "chFecha").Checked = True
                Control(Of DateTimePicker)(Dialogo, "dtDesde").Value = New Date(2026, 11, 1)
                Control(Of DateTimePicker)(Dialogo, "dtHasta").Value = New Date(2026, 11, 30)
                Dim Informe = InformeImpreso(Sub() FormulariosPrueba.Miembro(Of ToolStripButton)(Dialogo, "btnImprimir").PerformClick())
                ' DataSource is read late-bound from the report. The profit is checked in the data
                ' handed to the report, not in its rendered pages.
                Dim Datos As DataSet = Informe.DataSource
                Assert.Equal(1, Datos.Tables("Listado").Rows.Count)
                ' Campo7 is the profit, the amount 3 x 10 = 30 less the cost 3 x 5 = 15.
                ' Condiciones4 in CondicionesListado carries the same 15.00 as the total.
                Assert.Equal((15D).ToString("#,##0.00"), Datos.Tables("Listado").Rows(0)("Campo7"))
                Assert.Equal((15D).ToString("#,##0.00"), Datos.Tables("CondicionesListado").Rows(0)("Condiciones4"))

                Control(Of TabControl)(Dialogo, "chNombreBen").SelectedTab = Control(Of TabPage)(Dialogo, "tVentasArt")
                Control(Of NumericUpDown)(Dialogo, "udAño").Value = 2026
                Control(Of NumericUpDown)(Dialogo, "udMes").Value = 11
                Control(Of CheckBox)(Dialogo, "chNombre2").Checked = True
                ' The monthly tab filters by the article's name, not its number.
                Control(Of TextBox)(Dialogo, "txtArticulo2").Text = "Artículo 91803"
                Control(Of Button)(Dialogo, "btnFiltrar2").PerformClick()
                Dim Tabla = Control(Of ListView)(Dialogo, "Tabla2")
                Assert.Equal(1, Tabla.Items.Count)
                ' Sub-items 7 and 8 of the single row are the amount, 30.00, and the profit,
                ' 15.00.
                Assert.Equal((30D).ToString("#,##0.00"), Tabla.Items(0).SubItems(7).Text)
                Assert.Equal((15D).ToString("#,##0.00"), Tabla.Items(0).SubItems(8).Text)
                Assert.Empty(Aviso.Textos)
            Finally
                Dialogo.Close()
            End Try
        End Using
    End Sub

    ''' <summary>frmListadoBeneficiosArt grouped by customer: a customer whose name has an apostrophe gets its group, with
    ''' its article under it.</summary>
    <Fact>
    Public Sub ElBeneficioPorClienteAgrupaAUnClienteConApostrofo()
        DatosAlmacenPruebas.NuevoArticulo(91805)
        DatosFacturasPruebas.Cliente("001805", "L'Olla Moda", "4300001805", "001")
        DatosFacturasPruebas.Factura("Z261805", "001805", "001", New Date(2026, 10, 7), 91805, "REF91805", "62034235", 3, 10D, "NINGUNA", "NINGUNO")
        Dim f As New frmListadoBeneficiosArt
        Try
            f.Show()
            Control(Of CheckBox)(f, "ckArticulo").Checked = True
            Control(Of TextBox)(f, "txtRefArticulo").Text = "REF91805"
            Control(Of CheckBox)(f, "ckFechaLiquidación").Checked = True
            Control(Of DateTimePicker)(f, "dtDesde").Value = New Date(2026, 10, 1)
            Control(Of DateTimePicker)(f, "dtHasta").Value = New Date(2026, 10, 31)
            ' Grouping by customer builds one tree node per customer, with that customer's
            ' articles as child nodes.
            FormulariosPrueba.Elegir(f, "cbAgrupacion", "Cliente")
            Control(Of Button)(f, "btnFiltrar").PerformClick()
            Dim Grupos = Control(Of AdvancedDataGridView.TreeGridView)(f, "TreeGrid").Nodes
            Assert.Equal(1, Grupos.Count)
            ' The apostrophe must reach the group's cell intact, with one group holding one
            ' article node.
            Assert.Equal("L'Olla Moda", Grupos(0).Cells(0).Value)
            Assert.Equal(1, Grupos(0).Nodes.Count)
        Finally
            f.Close()
            ' The invoice is removed from all four of its tables, then the customer and the
            ' article's rows, so data made only by this test is not left for others.
            For Each Tabla In {"Facturas", "DetalleFactura", "IvaFactura", "VencimientosFacturas"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NFactura='Z261805'")
            Next
            ModuloComun.EjecutaSQL("DELETE FROM Clientes WHERE NCliente='001805'")
            For Each Tabla In {"Articulos", "StockArticulos", "MedidasArticulos", "MedidasArticulosPorDefecto"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NArticulo='91805'")
            Next
        End Try
    End Sub

    ''' <summary>dlgEstadisticas, monthly sales of articles: a colour whose name has a hyphen is filtered on whole.</summary>
    <Fact>
    Public Sub LasVentasMensualesDeUnColorConGuionSeFiltranPorElColorEntero()
        Dim Dialogo As New dlgEstadisticas
        Using Aviso As New Avisos(DialogResult.OK)
            Try
                ModuloComun.EjecutaSQL("INSERT INTO Colores (NGrupoColores,Color,ColorIngles) VALUES (0,'AZUL-MARINO','NAVY')")
                DatosFacturasPruebas.Articulo(91804, "LST-04", "Camisa listado", "62034235", 0.3D)
                DatosFacturasPruebas.Factura("Z261804", "001801", "001", New Date(2026, 11, 12), 91804, "LST-04", "62034235", 2, 15D, "", "AZUL-MARINO")
                Dialogo.Show()
                Control(Of TabControl)(Dialogo, "chNombreBen").SelectedTab = Control(Of TabPage)(Dialogo, "tVentasArt")
                Control(Of NumericUpDown)(Dialogo, "udAño").Value = 2026
                Control(Of NumericUpDown)(Dialogo, "udMes").Value = 11
                ' The combo text puts a hyphen between the group and the colour, and the colour
                ' name has one too. The filter must take AZUL-MARINO whole, or the invoice line
                ' would not match.
                FormulariosPrueba.Elegir(Dialogo, "cbColores2", "SIN COLOR - AZUL-MARINO")
                Control(Of Button)(Dialogo, "btnFiltrar2").PerformClick()
                Assert.Equal(1, Control(Of ListView)(Dialogo, "Tabla2").Items.Count)
                ' lbCant3 shows 2.00, the quantity of the only line sold in that colour.
                Assert.Equal((2D).ToString("#,##0.00"), Control(Of Label)(Dialogo, "lbCant3").Text)
                Assert.Empty(Aviso.Textos)
            Finally
                Dialogo.Close()
                ' The colour, the invoice's four tables and the article rows made in this test are
                ' removed, whether or not it passed.
                ModuloComun.EjecutaSQL("DELETE FROM Colores WHERE Color='AZUL-MARINO'")
                For Each Tabla In {"Facturas", "DetalleFactura", "IvaFactura", "VencimientosFacturas"}
                    ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NFactura='Z261804'")
                Next
                ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE NArticulo=91804")
                ModuloComun.EjecutaSQL("DELETE FROM MedidasArticulos WHERE NArticulo='91804'")
            End Try
        End Using
    End Sub

    ''' <summary>frmListadoEntradasSalidas: a size and colour whose stock rows in two warehouses carry different barcodes
    ''' shows on one line, its exit counted once.</summary>
    <Fact>
    Public Sub LasSalidasDeUnaTallaYColorEnDosAlmacenesSeCuentanUnaVez()
        Dim f As New frmListadoEntradasSalidas
        Try
            DatosFacturasPruebas.Articulo(91820, "LST-ES", "Pantalon entradas salidas", "62034235", 0.6D)
            ' Two stock rows for the same article with empty size and colour, in warehouses 01 and
            ' 02, with different barcodes.
            ModuloComun.EjecutaSQL("INSERT INTO StockArticulos (NArticulo,Talla,Color,NAlmacen,StockAct,CodBarras) VALUES ('91820','','','01',0,'8412345678905')")
            ModuloComun.EjecutaSQL("INSERT INTO StockArticulos (NArticulo,Talla,Color,NAlmacen,StockAct,CodBarras) VALUES ('91820','','','02',0,'8412345678912')")
            ' A single delivery-note line of 3 units for that size and colour is the exit being
            ' counted.
            ModuloComun.EjecutaSQL("INSERT INTO DetalleAlbaran (NAlbaran,NConcepto,NArticulo,Talla,Color,Cantidad,CantidadMedida) VALUES ('Z261820','1',91820,'','',3,1)")
            f.Show()
            Control(Of CheckBox)(f, "ckArticulo2").Checked = True
            Control(Of TextBox)(f, "txtRefArticulo2").Text = "LST-ES"
            Control(Of Button)(f, "Button3").PerformClick()
            ' One movement row is expected, and total exits of 3.00 rather than the 6.00 that
            ' counting the line once per stock row would give.
            Assert.Equal(1, CType(Control(Of DataGridView)(f, "TablaMovimientos").DataSource, DataTable).Rows.Count)
            Assert.Equal(Format(3D, "0.00"), Control(Of Label)(f, "lbTotalSal").Text)
        Finally
            f.Close()
            ModuloComun.EjecutaSQL("DELETE FROM DetalleAlbaran WHERE NAlbaran='Z261820'")
            ModuloComun.EjecutaSQL("DELETE FROM StockArticulos WHERE NArticulo='91820'")
            ModuloComun.EjecutaSQL("DELETE FROM Articulos WHERE NArticulo=91820")
            ModuloComun.EjecutaSQL("DELETE FROM MedidasArticulos WHERE NArticulo='91820'")
        End Try
    End Sub

    ''' <summary>frmListadoVentasPedidosMeses filtered without targets and printed after the targets box is ticked: the
    ''' listing filtered, without target columns, is printed on the plain report.</summary>
    <Fact>
    Public Sub LasVentasMensualesFiltradasSinObjetivosSeImprimenTrasMarcarObjetivos()
        Dim f As New frmListadoVentasPedidosMeses
        Try
            ' The order date is passed as a SqlParameter, so it reaches the server as a date and
            ' not as culture-dependent text.
            ModuloComun.EjecutaSQL("INSERT INTO Pedidos (NPedido, NCliente, FechaPedido, FechaEntrega) VALUES ('Z261830', '001801', @p0, @p0)",
                                   False, {New SqlClient.SqlParameter("@p0", New Date(2026, 10, 5))})
            ModuloComun.EjecutaSQL("INSERT INTO ArticulosPedidos (NPedido, NArticulo, Importe) VALUES ('Z261830', '91801', 100)")
            f.Show()
            Control(Of NumericUpDown)(f, "udAño").Value = 2026
            Control(Of Button)(f, "btnFiltrar").PerformClick()
            ' The targets box is ticked only after filtering, so the shown data has no target
            ' columns when the print is made.
            Control(Of CheckBox)(f, "ckVerObjetivos").Checked = True
            Dim Informe = InformeImpreso(Sub() FormulariosPrueba.Miembro(Of ToolStripButton)(f, "btnImprimir").PerformClick())
            ' The plain annual report must be chosen, matching the data that was filtered without
            ' targets.
            Assert.IsType(Of rptListadoVentasPedidosAnual)(Informe)
        Finally
            f.Close()
            ModuloComun.EjecutaSQL("DELETE FROM ArticulosPedidos WHERE NPedido='Z261830'")
            ModuloComun.EjecutaSQL("DELETE FROM Pedidos WHERE NPedido='Z261830'")
        End Try
    End Sub
End Class
