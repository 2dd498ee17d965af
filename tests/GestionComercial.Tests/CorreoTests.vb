Imports System.IO
Imports System.Windows.Forms
Imports GestionComercial

''' <summary>
''' Mail: the company's mail settings (ConfiguracionCorreos, as dlgConfigCorreo stores them) send a document
''' as a PDF through SMTP (ModuloComun.EnvioCorreoConfirmacion, used by invoices, orders and delivery notes), and the
''' program's own POP3 client (Pop3.Pop3MimeClient / RxMailMessage) receives it; the reception thread's pass
''' (clsCorreoElectronico.CorreosEntrantes) takes an order a terminal mailed into the terminal's folder.
''' Servers: SMTP and POP3 on 127.0.0.1 (stubs/Correo).
''' </summary>
<Collection("Correo")>
Public Class CorreoTests
    ''' <summary>
    ''' xUnit passes in the shared ServidoresCorreo fixture of the "Correo" collection; the tests
    ''' keep it for emptying the mailbox.
    ''' </summary>
    Private ReadOnly Servidores As ServidoresCorreo

    Public Sub New(ByVal Servidores As ServidoresCorreo)
        Me.Servidores = Servidores
        BaseDatosPruebas.Preparar()
        ' Emptying the mailbox first means each test reads only the messages it sent itself.
        Servidores.VaciarBuzon()
    End Sub

    ''' <summary>The company's mail account typed in dlgConfigCorreo and accepted (ConfiguracionCorreos).</summary>
    Private Shared Sub ConfigurarCorreoEmpresa(Optional ByVal ServidorPop3 As String = "127.0.0.1")
        Dim Dialogo = Abrir(New dlgConfigCorreo)
        ' SSL and authentication are turned off before the servers are typed in.
        Miembro(Of CheckBox)(Dialogo, "chHabilitarSSL").Checked = False
        Miembro(Of CheckBox)(Dialogo, "chRequerirAutentificacion").Checked = False
        ' The ServidorPop3 parameter lets a test pass "" to reach the dialog's POP3 check.
        Escribir(Dialogo, "txtPop3", ServidorPop3)
        Escribir(Dialogo, "txtSMTP", "127.0.0.1")
        Escribir(Dialogo, "txtDireccion", "oficina@empresa.es")
        Escribir(Dialogo, "txtUsuario", BuzonUsuario)
        Escribir(Dialogo, "txtContraseña", BuzonClave)
        Escribir(Dialogo, "txtPuertoSMTP", CStr(PuertoSMTP))
        Escribir(Dialogo, "txtPuertoPOP3", CStr(PuertoPOP3))
        Escribir(Dialogo, "txtAsunto", "Le enviamos el documento adjunto.")
        Miembro(Of Button)(Dialogo, "btnAceptar").PerformClick()
        Dialogo.Dispose()
    End Sub

    Private Shared Function LeerBuzon() As List(Of Pop3.RxMailMessage)
        Dim Mensajes As New List(Of Pop3.RxMailMessage)
        Dim Cliente As New Pop3.Pop3MimeClient("127.0.0.1", PuertoPOP3, False, BuzonUsuario, BuzonClave)
        ' A 10-second read timeout makes an unanswering server fail the test instead of hanging
        ' it.
        Cliente.ReadTimeout = 10000
        Cliente.Connect()
        ' A refused login fails here, before any mailbox command is sent.
        Assert.Equal(Pop3.Pop3ConnectionStateEnum.Connected, Cliente.Pop3ConnectionState)
        Dim Numero, Tamaño As Integer
        Cliente.GetMailboxStats(Numero, Tamaño)
        ' POP3 numbers messages from 1, up to the count from GetMailboxStats.
        For i As Integer = 1 To Numero
            Dim Mensaje As Pop3.RxMailMessage = Nothing
            Assert.True(Cliente.GetEmail(i, Mensaje))
            Mensajes.Add(Mensaje)
            ' Each message is marked for deletion, so the mailbox is empty after the session.
            Cliente.DeleteEmail(i)
        Next
        Cliente.Disconnect()
        Return Mensajes
    End Function

    <Fact>
    Public Sub UnaFacturaEnviadaEnPDFPorSMTPSeRecibePorPOP3()
        ConfigurarCorreoEmpresa()
        ' The file name becomes the attachment's name.
        Dim Pdf As String = Path.Combine(Path.GetTempPath(), "Factura A260001.pdf")
        ' The attachment must come back byte for byte equal to these bytes.
        Dim Contenido As Byte() = Text.Encoding.ASCII.GetBytes("%PDF-1.4" & vbLf & "factura de prueba" & vbLf & "%%EOF")
        File.WriteAllBytes(Pdf, Contenido)

        Using New Avisos()
            Assert.True(ModuloComun.EnvioCorreoConfirmacion(Pdf, {"cliente@ejemplo.es"}, "Confirmacion factura A260001", ""))
        End Using

        Dim Recibidos = LeerBuzon()
        Dim Mensaje = Assert.Single(Recibidos)
        Assert.Equal("Confirmacion factura A260001", Mensaje.Subject)
        Assert.Equal("oficina@empresa.es", Mensaje.From.Address)
        ' The body is the txtAsunto text from ConfigurarCorreoEmpresa, not the subject argument.
        Assert.Equal("Le enviamos el documento adjunto.", Mensaje.Body.Trim())
        Dim Adjunto = Assert.Single(Mensaje.Attachments)
        Assert.Equal("Factura A260001.pdf", Adjunto.Name)
        Dim Leido As New MemoryStream
        ' The attachment's stream is copied out in full to compare it with the bytes written.
        Adjunto.ContentStream.CopyTo(Leido)
        Assert.Equal(Contenido, Leido.ToArray())
        ' The message was deleted when the session ended.
        Assert.Empty(LeerBuzon())
    End Sub

    <Fact>
    Public Sub UnPedidoQueEnviaUnTerminalLlegaASuCarpetaConLaRecepcion()
        Dim Carpeta As String = CarpetaTemporal("pda")
        ModuloComun.EjecutaSQL("DELETE FROM TerminalesPDARepresentantes")
        ' Terminal 1 uses the same folder for synchronization and history. Its AsuntoPDAOficina
        ' 'PEDIDOS PDA 1' is the subject the order mail below carries.
        ModuloComun.EjecutaSQL("INSERT INTO TerminalesPDARepresentantes (Codigo, Nombre, RutaSincronizacion, RutaHistorico, SincronizacionEmail, AsuntoOficinaPDA, AsuntoPDAOficina, NRepresentante, TipoTerminal) " &
            "VALUES (1, 'PDA 1', '" & Carpeta & "', '" & Carpeta & "', 1, 'DATOS PDA 1', 'PEDIDOS PDA 1', '0', 0)")
        ' The terminals' mail server and the polling, typed in dlgConfigRecepcionCorreos and accepted.
        Dim Dialogo = Abrir(New dlgConfigRecepcionCorreos)
        Miembro(Of CheckBox)(Dialogo, "chActivar").Checked = True
        Escribir(Dialogo, "txtTSondeo", "5")
        Miembro(Of CheckBox)(Dialogo, "chHabilitarSSL").Checked = False
        Escribir(Dialogo, "txtPop3", "127.0.0.1")
        Escribir(Dialogo, "txtSMTP", "127.0.0.1")
        Escribir(Dialogo, "txtDireccion", "oficina@empresa.es")
        Escribir(Dialogo, "txtUsuario", BuzonUsuario)
        Escribir(Dialogo, "txtContraseña", BuzonClave)
        Escribir(Dialogo, "txtPuertoSMTP", CStr(PuertoSMTP))
        Escribir(Dialogo, "txtPuertoPOP3", CStr(PuertoPOP3))
        Miembro(Of Button)(Dialogo, "btnAceptar").PerformClick()
        Dialogo.Dispose()
        ' The POP3 port typed in the dialog is now stored in ConfiguracionSincronizacionCorreo.
        Assert.Equal(PuertoPOP3, CInt(FormulariosPrueba.Valor("SELECT PuertoPOP3 FROM ConfiguracionSincronizacionCorreo")))
        Assert.Equal(5L, CLng(New clsDatosLocales().DatosLocales.ConfiguracionCorreoRecepcionPedido.Rows(0)("MinutosConsulta")))

        ' What the terminal mails: its order as a DataSet in XML, subject AsuntoPDAOficina; and a mail of no terminal.
        Dim Pedido As DataSet = PedidoDeTerminal("PDA000007", "1")
        Dim Xml As String = Path.Combine(CarpetaTemporal("envio"), "Pedido_PDA000007.xml")
        ' WriteSchema keeps the column types, so the date and boolean columns read back typed.
        Pedido.WriteXml(Xml, XmlWriteMode.WriteSchema)
        Using Smtp As New Net.Mail.SmtpClient("127.0.0.1", PuertoSMTP)
            ' This message has the terminal's subject, PEDIDOS PDA 1.
            Using Correo As New Net.Mail.MailMessage("pda1@empresa.es", "oficina@empresa.es", "PEDIDOS PDA 1", "")
                Correo.Attachments.Add(New Net.Mail.Attachment(Xml))
                Smtp.Send(Correo)
            End Using
            ' This message has an unknown sender and subject but the same attachment.
            Using Otro As New Net.Mail.MailMessage("alguien@otro.es", "oficina@empresa.es", "Publicidad", "")
                Otro.Attachments.Add(New Net.Mail.Attachment(Xml))
                Smtp.Send(Otro)
            End Using
        End Using

        ModuloComun.VersionRepresentantes = False
        ModuloComun.CorreoRecibido = False
        Dim Recepcion As New clsCorreoElectronico
        ' Runs one reception pass on the test thread, so its results can be checked right after.
        Recepcion.CorreosEntrantes()

        Assert.True(ModuloComun.CorreoRecibido)
        Dim Recibido As String = Path.Combine(Carpeta, "Pedido_PDA000007.xml")
        Assert.True(File.Exists(Recibido), "the order is in the terminal's folder")
        Dim Leido As New DataSet
        Leido.ReadXml(Recibido)
        Assert.Equal("PDA000007", CStr(Leido.Tables("Pedidos").Rows(0)("NPedido")))
        ' The received copy has a FechaRecepcion column that the order sent did not have.
        Assert.True(Leido.Tables("Pedidos").Columns.Contains("FechaRecepcion"))
        ' Both messages were taken off the server; only the terminal's subject left a file.
        Assert.Single(Directory.GetFiles(Carpeta))
        Assert.Empty(LeerBuzon())
    End Sub

    <Fact>
    Public Sub ConUnaClaveErroneaElClientePOP3NoQuedaConectadoYLaRecepcionNoTraeNada()
        Dim Cliente As New Pop3.Pop3MimeClient("127.0.0.1", PuertoPOP3, False, BuzonUsuario, "otra")
        Cliente.ReadTimeout = 10000
        Cliente.Connect()
        ' The wrong password "otra" leaves the client in any state except Connected.
        Assert.NotEqual(Pop3.Pop3ConnectionStateEnum.Connected, Cliente.Pop3ConnectionState)

        ModuloComun.EjecutaSQL("DELETE FROM ConfiguracionSincronizacionCorreo")
        ' The reception settings get the same wrong password.
        ModuloComun.EjecutaSQL("INSERT INTO ConfiguracionSincronizacionCorreo (POP3, Usuario, [Contraseña], HabilitarSSL, PuertoPOP3) " &
            "VALUES ('127.0.0.1', '" & BuzonUsuario & "', 'otra', 0, " & PuertoPOP3 & ")")
        ModuloComun.CorreoRecibido = False
        Dim Recepcion As New clsCorreoElectronico
        Recepcion.CorreosEntrantes()
        ' With the login refused, the pass receives nothing and leaves the flag False.
        Assert.False(ModuloComun.CorreoRecibido)
    End Sub

    <Fact>
    Public Sub SinServidorPOP3LaConfiguracionNoSeGuardaYSinDestinatarioNoSeEnviaNada()
        ' Stores a valid account first, so the rejected one can be compared with it.
        ConfigurarCorreoEmpresa()
        Using Respuestas As New Avisos()
            ' An empty POP3 server is refused with a message, and nothing is stored.
            ConfigurarCorreoEmpresa("")
            Assert.Contains("Indique el servidor de correo entrante POP3", Respuestas.Textos)
            ' An empty recipient makes the send return False.
            Assert.False(ModuloComun.EnvioCorreoConfirmacion(Path.GetTempFileName(), {""}, "Confirmacion pedido 1", ""))
        End Using
        ' The stored account is still the earlier one.
        Assert.Equal("127.0.0.1", CStr(FormulariosPrueba.Valor("SELECT POP3 FROM ConfiguracionCorreos")))
        ' Nothing reached the mailbox.
        Assert.Empty(LeerBuzon())
    End Sub

    ''' <summary>An order as a representative's terminal writes it (the tables clsPedidoSalida reads from it).</summary>
    Friend Shared Function PedidoDeTerminal(ByVal NPedido As String, ByVal NCliente As String) As DataSet
        ' Pedidos gets its columns in a fixed order because Rows.Add below fills them by position.
        Dim Datos As New DataSet("DatosPedido")
        Dim Pedidos = Datos.Tables.Add("Pedidos")
        For Each Columna As String In {"NPedido", "NPedidoCliente", "NCliente", "Cliente", "Observaciones", "DireccionEntrega", "TipoIVA", "TipoRetencion", "NOperario"}
            Pedidos.Columns.Add(Columna, GetType(String))
        Next
        Pedidos.Columns.Add("FechaPedido", GetType(Date))
        Pedidos.Columns.Add("FechaEntrega", GetType(Date))
        For Each Columna As String In {"IVAXLinea", "Valorado"}
            Pedidos.Columns.Add(Columna, GetType(Boolean))
        Next
        For Each Columna As String In {"Descuento", "Descuento2", "DtoPPago", "TipoCalculoDescuentoComercial"}
            Pedidos.Columns.Add(Columna, GetType(Double))
        Next
        ' Positional values: the nine strings, then FechaPedido and FechaEntrega, IVAXLinea False,
        ' Valorado True, and the four discounts at 0.
        Pedidos.Rows.Add(NPedido, "", NCliente, "Cliente de la PDA", "Pedido tomado en la visita", "", "1", "", "1",
                         New Date(2026, 12, 1), New Date(2026, 12, 5), False, True, 0, 0, 0, 0)
        Dim Lineas = Datos.Tables.Add("ArticulosPedidos")
        For Each Columna As String In {"NArticulo", "Referencia", "Concepto", "Talla", "Color", "NMedida"}
            Lineas.Columns.Add(Columna, GetType(String))
        Next
        For Each Columna As String In {"NConcepto", "Cantidad", "CantidadMedida", "Precio", "Importe", "Dto", "Dto2"}
            Lineas.Columns.Add(Columna, GetType(Double))
        Next
        ' One line: NConcepto 1, Cantidad 3, CantidadMedida 1, Precio 10, Importe 3 x 10 = 30, and
        ' no discounts.
        Lineas.Rows.Add("1", "REF-1", "Artículo de la PDA", "NINGUNA", "NINGUNO", "", 1, 3, 1, 10, 30, 0, 0)
        Return Datos
    End Function
End Class
