Imports System.Data.SqlClient
Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports GestionComercial

''' <summary>
''' Link with the point of sale (TPV): the TPV's database is a SQL Server database (SqlConnection in
''' dlgImportarVentasTPV / dlgConfigSQLTPV, named in the local settings ConexionSQLTPV); here it is database TPV on the
''' tests' SQL Server stand-in, made from stubs/TPV/BaseDatosTPV.sql. dlgImportarVentasTPV imports a day's tickets
''' as delivery notes of the cash and card customers.
''' </summary>
Public Class TPVTests
    ''' <summary>
    ''' Shared, so the TPV database is dropped, created and loaded only once per test run, although
    ''' xUnit creates a new instance for every test.
    ''' </summary>
    Private Shared Cargada As Boolean

    Public Sub New()
        BaseDatosPruebas.Preparar()
        If Not Cargada Then
            ' The database is dropped and created through master, because the TPV database cannot
            ' be dropped from a connection to itself.
            Using Maestra As New SqlConnection(Cadena("master"))
                ModuloComun.EjecutaSQL("IF EXISTS (SELECT name FROM sysdatabases WHERE name='TPV') DROP DATABASE TPV", Maestra)
                Assert.Equal("", ModuloComun.EjecutaSQL("CREATE DATABASE TPV", Maestra))
            End Using
            Dim Guion As String = File.ReadAllText(Path.Combine(Raiz(), "stubs", "TPV", "BaseDatosTPV.sql"))
            Using TPV As New SqlConnection(Cadena("TPV"))
                ' The script is cut at lines holding only GO, which client tools treat as a batch
                ' separator and SQL Server does not accept as a statement. Each non-blank batch is
                ' then run on its own connection to TPV.
                For Each Lote As String In Text.RegularExpressions.Regex.Split(Guion, "^GO\r?$", Text.RegularExpressions.RegexOptions.Multiline)
                    If Lote.Trim <> "" Then Assert.Equal("", ModuloComun.EjecutaSQL(Lote, TPV))
                Next
            End Using
            Cargada = True
        End If
        ' As dlgConfigSQLTPV stores them: the TPV's server and database in the local settings.
        Dim Locales As New clsDatosLocales
        ' The local settings are left with exactly one TPV connection row, pointing at database
        ' TPV on this server, and one ImportarTPV row with "T", the series the window offers.
        Locales.DatosLocales.ConexionSQLTPV.Rows.Clear()
        Locales.DatosLocales.ConexionSQLTPV.AddConexionSQLTPVRow(Servidor, "TPV", "sa", "x")
        Locales.DatosLocales.ImportarTPV.Rows.Clear()
        Locales.DatosLocales.ImportarTPV.AddImportarTPVRow("T")
        Locales.Guardar()
        ' As dlgConfigImpVentasTPV stores it: stock is taken from the chosen warehouses.
        ModuloComun.EjecutaSQL("DELETE FROM ConfiguracionImpVentasTPV")
        ModuloComun.EjecutaSQL("INSERT INTO ConfiguracionImpVentasTPV (NAlmacen, ExtraerUnicaUbicacion) VALUES ('01', 'False')")
        ModuloComun.EjecutaSQL("DELETE FROM AlmacenesImpVentasTPV")
        ModuloComun.EjecutaSQL("INSERT INTO AlmacenesImpVentasTPV (NAlmacen) VALUES ('01')")
        ' The record of already imported tickets is emptied and both sales customers are removed,
        ' so each test imports the day's tickets afresh and inserts the customers it needs.
        ModuloComun.EjecutaSQL("DELETE FROM TICKETS")
        ModuloComun.EjecutaSQL("DELETE FROM Clientes WHERE NCliente IN ('009001','009002')")
        If ModuloComun.Aplicacion Is Nothing Then ModuloComun.Aplicacion = New clsAplicacion
    End Sub


    ''' <summary>Imports the TPV's sales of 1/12/2026 from its window; Preparar, if given, acts in the window first.</summary>
    Private Shared Function Importar(Optional ByVal Preparar As Action(Of dlgImportarVentasTPV) = Nothing) As List(Of String)
        ' The window is shown non-modally and DoEvents lets its load run. Preparar acts before the
        ' date and series are set, so a choice it makes elsewhere, such as the invoice series, is
        ' kept. The messages collected during the run are returned after the window is disposed.
        Dim Ventana As New dlgImportarVentasTPV
        Using Respuestas As New Avisos()
            Try
                Ventana.Show()
                Application.DoEvents()
                If Preparar IsNot Nothing Then Preparar(Ventana)
                Miembro(Of DateTimePicker)(Ventana, "dtFecha").Value = New Date(2026, 12, 1)
                Miembro(Of ComboBox)(Ventana, "cmbSerie").SelectedItem = "T"
                Miembro(Of Button)(Ventana, "btnExportar").PerformClick()
                Application.DoEvents()
            Finally
                Ventana.Dispose()
            End Try
            Return Respuestas.Textos
        End Using
    End Function

    <Fact>
    Public Sub LasVentasDelDiaDelTPVSeImportanComoAlbaranes()
        ' Two customers are flagged, one for cash sales and one for card sales; these flags are
        ' how the import finds the customer for each ticket.
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente, Nombre, NombreComercial, NIVA, NTarifa, VentasContado, VentasTarjeta) VALUES ('009001', 'VENTAS CONTADO', 'VENTAS CONTADO', '01', 1, 1, 0)")
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente, Nombre, NombreComercial, NIVA, NTarifa, VentasContado, VentasTarjeta) VALUES ('009002', 'VENTAS TARJETA', 'VENTAS TARJETA', '01', 1, 0, 1)")
        Dim Antes As New DataTable
        ModuloComun.ConsultaSQL("SELECT NAlbaran FROM Albaranes", Antes)

        Dim Dichos = Importar()

        Assert.Contains("Los Tickets han sido exportados correctamente", Dichos)
        Dim Tickets As New DataTable
        ModuloComun.ConsultaSQL("SELECT NUMERO, Albaran FROM TICKETS WHERE SERIE='T' ORDER BY NUMERO", Tickets)
        ' Both tickets of the fixed day are recorded as imported, numbers 1 and 2, each with the
        ' delivery note it became.
        Assert.Equal({1, 2}, Tickets.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("NUMERO"))).ToArray())
        Dim Albaranes As New DataTable
        ModuloComun.ConsultaSQL("SELECT NAlbaran, NCliente FROM Albaranes", Albaranes)
        Assert.Equal(Antes.Rows.Count + 2, Albaranes.Rows.Count)
        Dim Primero As String = CStr(Tickets.Rows(0)("Albaran"))
        Dim Lineas As New DataTable
        ModuloComun.ConsultaSQL("SELECT Concepto, Cantidad, Precio FROM DetalleAlbaran WHERE NAlbaran='" & Primero & "' ORDER BY NConcepto", Lineas)
        ' A heading line names the ticket, then its lines at the base price (12,10 with 21 % VAT gives 10).
        Assert.Equal({"Ticket Nº T2601000001 Fecha: 01/12/2026", "Camiseta", "Gorra"}, Lineas.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("Concepto")).Trim()).ToArray())
        ' The price is stored without VAT: 12.10 / 1.21 = 10.00, checked to 2 decimal places.
        Assert.Equal(10.0, CDbl(Lineas.Rows(1)("Precio")), 2)
        ' The cash ticket goes to the cash-sales customer, the card one to the card-sales customer.
        Dim Clientes As New DataTable
        ModuloComun.ConsultaSQL("SELECT NCliente FROM Albaranes WHERE NAlbaran IN ('" & Primero & "','" & CStr(Tickets.Rows(1)("Albaran")) & "') ORDER BY NAlbaran", Clientes)
        ' The codes '009001' and '009002' become 9001 and 9002 once converted with CInt.
        Assert.Equal({9001, 9002}, Clientes.Rows.Cast(Of DataRow).Select(Function(r) CInt(r("NCliente"))).ToArray())

        ' A second run (in a new session: the export leaves the company connection open) leaves out the tickets
        ' already imported.
        ModuloComun.Conexion.Close()
        Importar()
        ' After the second run, TICKETS still holds only tickets 1 and 2, so no ticket was
        ' imported twice.
        ModuloComun.ConsultaSQL("SELECT NUMERO FROM TICKETS WHERE SERIE='T'", Tickets)
        Assert.Equal(2, Tickets.Rows.Count)
    End Sub

    <Fact>
    Public Sub UnTicketSinClientePagadoDeOtraFormaVaAlClienteDeContado()
        ' A third ticket of the day, without customer, paid neither cash (1) nor card (2).
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente, Nombre, NombreComercial, NIVA, NTarifa, VentasContado, VentasTarjeta) VALUES ('009001', 'VENTAS CONTADO', 'VENTAS CONTADO', '01', 1, 1, 0)")
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente, Nombre, NombreComercial, NIVA, NTarifa, VentasContado, VentasTarjeta) VALUES ('009002', 'VENTAS TARJETA', 'VENTAS TARJETA', '01', 1, 0, 1)")
        ' A separate connection to the TPV database adds a third ticket: its header without
        ' customer, one line, and a payment of type 3.
        Dim TPV As New SqlConnection(Cadena("TPV"))
        ModuloComun.EjecutaSQL("INSERT INTO CabTicket (NTicket, Fecha_Hora, Cliente, Vendedor, TotalSinDescuento, Descuento, Total) VALUES ('T2601000003', '01/12/2026 12:00:00', NULL, '1', 12.1, 0, 12.1)", TPV)
        ModuloComun.EjecutaSQL("INSERT INTO Tickets (NTicket, Linea, CodArticulo, Concepto, Cantidad, PVP, ValorIva, Cobrar) VALUES ('T2601000003', 1, 'A2', 'Gorra', 1, 12.1, 21, 1)", TPV)
        ModuloComun.EjecutaSQL("INSERT INTO Movimientos (Ticket, Pago, Importe) VALUES ('T2601000003', 3, 12.1)", TPV)
        Try
            Assert.Contains("Los Tickets han sido exportados correctamente", Importar())
            ' The third ticket's delivery note, found through TICKETS, must belong to the
            ' cash-sales customer 9001.
            Assert.Equal(9001, CInt(Valor("SELECT Albaranes.NCliente FROM Albaranes INNER JOIN TICKETS ON TICKETS.Albaran=Albaranes.NAlbaran WHERE TICKETS.SERIE='T' AND TICKETS.NUMERO=3")))
        Finally
            ' The extra ticket is removed from the TPV database. The class loads that database
            ' only once, so it would otherwise stay for later tests. Every delivery note the
            ' import made, its details and its stock movements are removed as well.
            For Each Tabla In {"CabTicket", "Tickets"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NTicket='T2601000003'", TPV)
            Next
            ModuloComun.EjecutaSQL("DELETE FROM Movimientos WHERE Ticket='T2601000003'", TPV)
            TPV.Dispose()
            For Each Tabla In {"DetalleAlbaranUbicaciones", "DetalleAlbaran", "IvaAlbaran", "VencimientosAlbaranes", "Albaranes"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NAlbaran IN (SELECT Albaran FROM TICKETS)")
            Next
            ModuloComun.EjecutaSQL("DELETE FROM MovimientosArticulos WHERE NDocumento IN (SELECT Albaran FROM TICKETS)")
            ModuloComun.EjecutaSQL("DELETE FROM TICKETS")
            ModuloComun.EjecutaSQL("DELETE FROM Clientes WHERE NCliente IN ('009001','009002')")
        End Try
    End Sub

    <Fact>
    Public Sub UnaSerieDeDosLetrasSigueSuNumeracionDeAlbaranes()
        ' Series AB already has its delivery note 7 of this year: the day's two tickets become notes 8 and 9.
        Dim Prefijo As String = "AB" & Format(Now, "yy")
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente, Nombre, NombreComercial, NIVA, NTarifa, VentasContado, VentasTarjeta) VALUES ('009001', 'VENTAS CONTADO', 'VENTAS CONTADO', '01', 1, 1, 0)")
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente, Nombre, NombreComercial, NIVA, NTarifa, VentasContado, VentasTarjeta) VALUES ('009002', 'VENTAS TARJETA', 'VENTAS TARJETA', '01', 1, 0, 1)")
        ModuloComun.EjecutaSQL("INSERT INTO SeriesFacturas (Serie) VALUES ('AB')")
        ModuloComun.EjecutaSQL("INSERT INTO Albaranes (NAlbaran, NCliente) VALUES ('" & Prefijo & "00007', '009001')")
        Try
            ' The invoice series AB is chosen in the window before the import runs.
            Assert.Contains("Los Tickets han sido exportados correctamente", Importar(Sub(Ventana) Miembro(Of ComboBox)(Ventana, "cbSerieFacturas").SelectedItem = "AB"))
            Dim Albaranes As New DataTable
            ModuloComun.ConsultaSQL("SELECT NAlbaran FROM Albaranes WHERE NAlbaran LIKE 'AB%' ORDER BY NAlbaran", Albaranes)
            Assert.Equal({Prefijo & "00007", Prefijo & "00008", Prefijo & "00009"}, Albaranes.Rows.Cast(Of DataRow).Select(Function(r) CStr(r("NAlbaran"))).ToArray())
        Finally
            For Each Tabla In {"DetalleAlbaranUbicaciones", "DetalleAlbaran", "IvaAlbaran", "VencimientosAlbaranes", "Albaranes"}
                ModuloComun.EjecutaSQL("DELETE FROM " & Tabla & " WHERE NAlbaran LIKE 'AB%'")
            Next
            ModuloComun.EjecutaSQL("DELETE FROM MovimientosArticulos WHERE NDocumento LIKE 'AB%'")
            ModuloComun.EjecutaSQL("DELETE FROM TICKETS WHERE Albaran LIKE 'AB%'")
            ModuloComun.EjecutaSQL("DELETE FROM SeriesFacturas WHERE Serie='AB'")
            ModuloComun.EjecutaSQL("DELETE FROM Clientes WHERE NCliente IN ('009001','009002')")
        End Try
    End Sub

    <Fact>
    Public Sub UnAlbaranImportadoDelTPVSeFacturaConSuIva()
        ' DatosAlmacenPruebas.Preparar resets the database again and sets the current operator.
        DatosAlmacenPruebas.Preparar()      ' the operator who invoices
        ' A single customer is flagged for both cash and card sales, so both tickets go to 009001.
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente, Nombre, NombreComercial, NIVA, NTarifa, VentasContado, VentasTarjeta) VALUES ('009001', 'VENTAS CONTADO', 'VENTAS CONTADO', '01', 1, 1, 1)")
        ' Versión Pymes has no sizes or colours: its import takes each line's VAT type from the line's rate, and the
        ' stock from the single location chosen in Configurar Importación. One VAT type a rate, as seeded (the sales tests add
        ' a second 21 %).
        ModuloComun.EjecutaSQL("DELETE FROM TiposIva WHERE NIVA='" & DatosVentasPruebas.IvaSinRecargo & "'")
        ' Stock is taken from the single location 01-1-1-1 instead of from the warehouse list.
        ModuloComun.EjecutaSQL("UPDATE ConfiguracionImpVentasTPV SET ExtraerUnicaUbicacion='True', Pasillo='1', Hilera=1, Altura=1")
        ' The shared flag is set only for the import and reset in Finally, so the invoicing and
        ' the other tests run with sizes and colours.
        ModuloComun.moduloSinTallaColor = True
        Try
            Assert.Contains("Los Tickets han sido exportados correctamente", Importar())
        Finally
            ModuloComun.moduloSinTallaColor = False
        End Try
        ' The cash ticket T2601000001: 3 x 12,10 with 21 % VAT, invoiced from Ventas > Albaranes > Facturar.
        Dim Factura = FacturasTests.FacturaDesdeAlbaran(CStr(Valor("SELECT Albaran FROM TICKETS WHERE SERIE='T' AND NUMERO=1")))
        Dim Leida As New clsFacturaSalida(Factura.NFactura)
        Assert.Equal("IVA 21%", Leida.NombreTipoIva)
        Assert.Equal(30D, Leida.BaseImponible)
        Assert.Equal(6.3D, Leida.ImporteIva)
        Assert.Equal(36.3D, Leida.Total)
    End Sub

    <Fact>
    Public Sub LaConexionConElTPVSeCompruebaYSeGuardaEnLosDatosLocales()
        Dim Dialogo = Abrir(New dlgConfigSQLTPV)
        Using Respuestas As New Avisos()
            ' The database box starts with "TPV", read from the local settings the constructor
            ' wrote.
            Assert.Equal("TPV", Miembro(Of TextBox)(Dialogo, "txtBaseDatos").Text)
            ' Port 1 on the local machine is given as the server, so the connection check fails
            ' and reports its message.
            Escribir(Dialogo, "txtServidor", "127.0.0.1,1")
            Miembro(Of Button)(Dialogo, "btnAceptar").PerformClick()
            Assert.True(Respuestas.Textos.Any(Function(t) t.StartsWith("No se ha podido acceder a la base de datos")))
            Escribir(Dialogo, "txtServidor", Servidor)
            Miembro(Of Button)(Dialogo, "btnAceptar").PerformClick()
            ' The count stays at 1, the failure message only, so accepting with the working server
            ' shows no message.
            Assert.Equal(1, Respuestas.Textos.Count)
        End Using
        Dialogo.Dispose()
        ' Accepting updates the shared DataBaseTPV value and saves the server in the local
        ' settings, read back here through a new clsDatosLocales.
        Assert.Equal("TPV", ModuloComun.DataBaseTPV)
        Assert.Equal(Servidor, New clsDatosLocales().DatosLocales.ConexionSQLTPV(0).Servidor)
    End Sub

    <Fact>
    Public Sub SinClienteDeVentasAlContadoNoSeImportaNada()
        ' The flags are cleared on every customer, so the import must stop with its message before
        ' recording any ticket.
        ModuloComun.EjecutaSQL("UPDATE Clientes SET VentasContado=0, VentasTarjeta=0")
        Dim Dichos = Importar()
        Assert.Contains("Debe indicar un cliente como cliente de ventas contado para poder continuar.", Dichos)
        Dim Tickets As New DataTable
        ModuloComun.ConsultaSQL("SELECT * FROM TICKETS", Tickets)
        Assert.Equal(0, Tickets.Rows.Count)
    End Sub
    <Fact>
    Public Sub LaUbicacionConfiguradaEnLaVentanaRecibeLasVentasDeCadaArticulo()
        ' A new company has no import configuration: it is chosen in "Configurar Importación", then the same window
        ' imports. The TPV's articles carry the barcodes 1 and 2 of the program's articles 1 and 2.
        ModuloComun.EjecutaSQL("DELETE FROM ConfiguracionImpVentasTPV")
        ModuloComun.EjecutaSQL("INSERT INTO Clientes (NCliente, Nombre, NombreComercial, NIVA, NTarifa, VentasContado, VentasTarjeta) VALUES ('009001', 'VENTAS CONTADO', 'VENTAS CONTADO', '01', 1, 1, 1)")
        Dim Antes = {clsDatosArticulo.StockArticulo("1"), clsDatosArticulo.StockArticulo("2")}
        Dim Reloj As New Timer With {.Interval = 100}
        AddHandler Reloj.Tick, Sub()
                                   For Each d As Form In Application.OpenForms
                                       If TypeOf d Is dlgConfigImpVentasTPV AndAlso d.Visible Then
                                           ' The timer is stopped on the first visible
                                           ' configuration dialog, so that dialog is handled once.
                                           ' Close runs in Finally so the modal PerformClick
                                           ' returns even if a control lookup fails.
                                           Reloj.Stop()
                                           Try
                                               Miembro(Of RadioButton)(d, "rbUbicacionUnica").Checked = True
                                               Elegir(d, "cbUbicacion", "ALMACEN GENERAL P.1 H.1 A.1- 01-1-1-1")
                                               Miembro(Of Button)(d, "btnAceptar").PerformClick()
                                           Finally
                                               d.Close()
                                           End Try
                                           Exit For
                                       End If
                                   Next
                               End Sub
        Try
            Dim Dichos = Importar(Sub(Ventana)
                                      Reloj.Start()
                                      Miembro(Of Button)(Ventana, "btnConfigImp").PerformClick()
                                      Reloj.Stop()
                                      ' After the dialog closes, the window's label shows the
                                      ' location chosen in it.
                                      Assert.Equal("ALMACEN GENERAL P.1 H.1 A.1- 01-1-1-1", Miembro(Of Label)(Ventana, "lbUbicacion").Text)
                                  End Sub)
            Assert.Contains("Los Tickets han sido exportados correctamente", Dichos)
        Finally
            Reloj.Dispose()
        End Try
        ' Two tickets sold 4 of article 1 and 1 of article 2: the stock the program reads for each goes down by that.
        Assert.Equal(Antes(0) - 4D, clsDatosArticulo.StockArticulo("1"))
        Assert.Equal(Antes(1) - 1D, clsDatosArticulo.StockArticulo("2"))
    End Sub
End Class
