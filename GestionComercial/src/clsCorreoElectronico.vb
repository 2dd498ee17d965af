Imports System.IO
Imports System.Xml

Public Class clsCorreoElectronico

    ''' <summary>
    ''' Becomes False only when a connection attempt ends in a state other than Connected; a
    ''' successful session does not set it back to True.
    ''' </summary>
    Private ComunicacionCorrecta As Boolean
    ''' <summary>
    ''' Set to True once the POP3 settings are loaded in CorreosEntrantes and set back to False
    ''' after every fetched message has been passed to ComprobarAsunto, or when the connection
    ''' fails.
    ''' </summary>
    Private EjecutandoInstrucciones As Boolean
    ''' <summary>
    ''' Server, user and password come from the first row of ConfiguracionSincronizacionCorreo. They
    ''' are reloaded on every CorreosEntrantes run, so the values read in ProcesoCorreo are replaced
    ''' each cycle.
    ''' </summary>
    Private Pop3 As String
    Private Usuario As String
    Private Contraseña As String
    ''' <summary>
    ''' Each method gives this its own connection string from the local ConexionSQL settings instead
    ''' of using the shared Conexion.
    ''' </summary>
    Private ConexionHilo As SqlClient.SqlConnection


    ''' <summary>
    ''' Loops forever once a polling interval is found, so it blocks the calling thread for good. It
    ''' returns only when the local ConfiguracionCorreoRecepcionPedido table has no rows.
    ''' </summary>
    Public Sub ProcesoCorreo()

        Dim TiempoEspera As Integer = 0 'Lleva la cuenta de los ciclos en reposo
        Dim TiempoConsulta As Integer 'Cada cuantos minutos hemos de realizar la operacion de sincronizacion

        Dim strConexion As String 'Cadena que contendra la conexion a la base de datos de la empresa
        Dim ConexionSQL As dsDatosLocales.ConexionSQLRow 'Fila que tiene los datos de la conexion a SQL Server
        Dim clsDatosLoc As New clsDatosLocales 'Clase que contiene los datos locales
        ConexionSQL = clsDatosLoc.DatosLocales.ConexionSQL(0) 'Asigno la conexion

        ConexionHilo = New SqlClient.SqlConnection ' Creo un objeto connection independiente para el hilo

        BaseDatosApli = ConexionSQL.Base

        'Inicializo la conexión
        Dim dtConfiguracion As DataTable
        ' Company "00" uses the base catalog name unchanged. Any other code is appended to it, so
        ' base "Gestion" with company "03" opens catalog "Gestion03".
        If Empresa = "00" Then
            strConexion = BaseDatosApli
        Else
            strConexion = BaseDatosApli & Empresa
        End If

        Dim strCommand As String = "workstation id=" & ValorCadenaConexion(ConexionSQL.Servidor) & _
                            ";packet size=4096;data source=" & ValorCadenaConexion(ConexionSQL.Servidor) & _
                            ";user id=" & ValorCadenaConexion(ConexionSQL.Usuario) & _
                            ";pwd=" & ValorCadenaConexion(ConexionSQL.Contraseña) & _
                ";Connect Timeout=30" & _
                ";initial catalog=" & ValorCadenaConexion(strConexion) & ";"
        ConexionHilo.ConnectionString = strCommand

        dtConfiguracion = New DataTable
        ' Only the first row is used. If the table is empty, the mailbox fields keep whatever
        ' values they already held.
        ConsultaSQL("Select * from ConfiguracionSincronizacionCorreo", dtConfiguracion, ConexionHilo)
        If dtConfiguracion.Rows.Count > 0 Then
            Me.Pop3 = ExtraeCampo(dtConfiguracion.Rows(0).Item("POP3"))
            Me.Usuario = ExtraeCampo(dtConfiguracion.Rows(0).Item("Usuario"))
            Me.Contraseña = ExtraeCampo(dtConfiguracion.Rows(0).Item("Contraseña"))
        End If

        ' The interval comes from the local dataset, not from SQL Server. With no row here the
        ' loop never starts, even if the mailbox settings exist.
        If clsDatosLoc.DatosLocales.ConfiguracionCorreoRecepcionPedido.Rows.Count > 0 Then
            TiempoConsulta = ExtraeCampo((clsDatosLoc.DatosLocales.ConfiguracionCorreoRecepcionPedido.Rows(0).Item("MinutosConsulta")), 1)
        Else
            'No habia ninguna configuracion
            Exit Sub
        End If


        ' Each pass sleeps 2 s, so TiempoConsulta minutes × 30 passes gives the interval. For 5
        ' minutes the threshold is 150. The counter climbs from 0 to 150, the mailbox is read, and
        ' the counter resets to 0, so reads fall about 151 passes apart.
        While (1)
            'Convertimos el tiempo de consulta de minutos a ciclos de dos segundos
            Dim TiempoConsultaMilisegundos As Integer = TiempoConsulta * 30

            If TiempoEspera >= TiempoConsultaMilisegundos Then
                'Es la hora de parlotear
                CorreosEntrantes()
            End If

            ' Checked again after the mailbox call so that the counter resets only on the pass
            ' that triggered the read.
            If TiempoEspera >= TiempoConsultaMilisegundos Then
                TiempoEspera = 0
            Else
                TiempoEspera = TiempoEspera + 1
            End If

            System.Threading.Thread.Sleep(2000) 'Reposamos durante el tiempo indicado
        End While


    End Sub

    ''' <summary>
    ''' Reloads the settings on each call, reads up to 99 messages, and marks each one for deletion
    ''' as it is downloaded. After disconnecting it passes every downloaded message to
    ''' ComprobarAsunto.
    ''' </summary>
    Public Sub CorreosEntrantes()

        Dim mensajesRecibidos As New ArrayList()

        Dim strConexion As String
        Dim ConexionSQL As dsDatosLocales.ConexionSQLRow
        Dim clsDatosLoc As New clsDatosLocales
        ConexionSQL = clsDatosLoc.DatosLocales.ConexionSQL(0)

        ConexionHilo = New SqlClient.SqlConnection

        BaseDatosApli = ConexionSQL.Base

        Dim dtConfiguracion As DataTable
        Dim BoolUsarSSL As Boolean
        If Empresa = "00" Then
            strConexion = BaseDatosApli
        Else
            strConexion = BaseDatosApli & Empresa
        End If

        Dim strCommand As String = "workstation id=" & ValorCadenaConexion(ConexionSQL.Servidor) & _
                            ";packet size=4096;data source=" & ValorCadenaConexion(ConexionSQL.Servidor) & _
                            ";user id=" & ValorCadenaConexion(ConexionSQL.Usuario) & _
                            ";pwd=" & ValorCadenaConexion(ConexionSQL.Contraseña) & _
                ";Connect Timeout=30" & _
                ";initial catalog=" & ValorCadenaConexion(strConexion) & ";"
        ConexionHilo.ConnectionString = strCommand

        dtConfiguracion = New DataTable
        ConsultaSQL("Select * from ConfiguracionSincronizacionCorreo", dtConfiguracion, ConexionHilo)
        Dim puertoPOP3 As String

        If dtConfiguracion.Rows.Count > 0 Then
            'Devuelve la configuracion
            Me.Pop3 = ExtraeCampo(dtConfiguracion.Rows(0).Item("POP3"))
            Me.Usuario = ExtraeCampo(dtConfiguracion.Rows(0).Item("Usuario"))
            Me.Contraseña = ExtraeCampo(dtConfiguracion.Rows(0).Item("Contraseña"))
            ' Port 110 and SSL off are passed as the second arguments for these two fields. The
            ' port is kept as a string and handed to the client as is.
            puertoPOP3 = ExtraeCampo(dtConfiguracion.Rows(0).Item("PuertoPOP3"), 110)
            BoolUsarSSL = ExtraeCampo(dtConfiguracion.Rows(0).Item("HabilitarSSL"), False)

        Else
            Exit Sub
        End If

        Me.EjecutandoInstrucciones = True
        'numero de mensajes
        Dim myMessages() As Pop3.RxMailMessage
        Dim p3 As Pop3.Pop3MimeClient = Nothing
        Try
            p3 = New Pop3.Pop3MimeClient(Me.Pop3, puertoPOP3, BoolUsarSSL, Me.Usuario, Me.Contraseña)

            ' 60000 ms is a 60-second limit on each read from the server.
            p3.ReadTimeout = 60000
            p3.Connect()

            If p3.Pop3ConnectionState <> Global.GestionComercial.Pop3.Pop3ConnectionStateEnum.Connected Then
                'No se pudo establecer conexion
                Me.ComunicacionCorrecta = False
                Me.EjecutandoInstrucciones = False
                Exit Sub
            End If

            Dim count, messageSize As Integer

            p3.GetMailboxStats(count, messageSize) 'tamaño buzon
            ' At most 99 messages per run. A mailbox with 250 messages yields 99 now and the rest
            ' on later runs, while one with 40 yields all 40.
            Dim ELEMENTOS As Integer = 99
            Dim messageCount As Integer 'numero de mensajes a evaluar (0-99)
            If count < ELEMENTOS Then
                messageCount = count
            Else
                messageCount = ELEMENTOS
            End If

            Dim currentMessage As Integer
            ' With an empty mailbox this makes a zero-length array, so the download loop and the
            ' later processing loop both do nothing.
            ReDim myMessages(0 To messageCount - 1)
            'datos de cada mensaje
            Dim msg As Pop3.RxMailMessage
            ' POP3 numbers messages from 1, while the array is zero-based, hence the offset of
            ' one. Under POP3, deletions marked here take effect only when the session ends with
            ' QUIT.
            For currentMessage = 1 To messageCount
                p3.GetEmail(currentMessage, msg)
                myMessages(currentMessage - 1) = msg
                p3.DeleteEmail(currentMessage)
            Next

            If p3.Pop3ConnectionState = Global.GestionComercial.Pop3.Pop3ConnectionStateEnum.Connected Then
                p3.Disconnect()

            End If

        Catch ex As Exception
            ' On any failure the messages already downloaded are dropped and not processed,
            ' because the method exits before the processing loop.
            If p3 IsNot Nothing Then
                Try
                    ' Without QUIT the server keeps the messages marked for deletion, which were
                    ' not processed.
                    p3.Disconnect(False)
                Catch
                End Try
            End If
            If Not IsNothing(HiloRecepcionCorreos) Then
                ' Abort is called repeatedly until the receiving thread reports it is no longer
                ' alive. The activity flag is then cleared so the receiver counts as stopped.
                Do While HiloRecepcionCorreos.IsAlive
                    HiloRecepcionCorreos.Abort()
                Loop
            End If
            HiloRecepcionCorreosActivo = False
            Exit Sub
        End Try


        ' Processing runs only after the server session has closed, and array slots left empty are
        ' skipped.
        If myMessages Is Nothing = False Then
            For cont = 0 To myMessages.GetLength(0) - 1
                If myMessages(cont) Is Nothing = False Then
                    ComprobarAsunto(myMessages(cont))
                End If
            Next
        End If


        Me.EjecutandoInstrucciones = False

    End Sub

#Region "Comprobar asunto"

    ''' <summary>
    ''' VersionRepresentantes picks which side handles the message. The office side saves order
    ''' attachments for matching terminals. The representative side unpacks a compressed data file
    ''' into ImportacionDatos.
    ''' </summary>
    Private Sub ComprobarAsunto(ByVal Mensaje As Pop3.RxMailMessage)

        Dim clsDatosLoc As New clsDatosLocales
        Dim clfGzip As New GZIP2

        If VersionRepresentantes = False Then
            ' Uses the shared Conexion, not the connection this class builds for the thread.
            Dim dtTerminales As DataTable = clsTerminalPDARepresentante.ObtenerListaTerminales(Conexion)

            For Each drTerminal As DataRow In dtTerminales.Rows
                ' A message is routed by an exact match between its subject and a terminal's
                ' AsuntoPDAOficina. Every matching terminal receives a copy of the attachments.
                If ExtraeCampo(drTerminal("AsuntoPDAOficina"), "") = Mensaje.Subject Then
                    If Mensaje.Attachments.Count > 0 Then
                        For Each a In Mensaje.Attachments
                            If a.Name.Contains("Pedido_") = True Then
                                Try
                                    Dim NombreFichero As String = System.IO.Path.GetFileName(a.Name)
                                    Dim astr As New MemoryStream
                                    astr = a.ContentStream
                                    If File.Exists(ExtraeCampo(drTerminal("RutaSincronizacion"), "") & "\" & NombreFichero) = True Then
                                        File.Delete(ExtraeCampo(drTerminal("RutaSincronizacion"), "") & "\" & NombreFichero)
                                    End If
                                    ' CreateNew fails if the file exists, which is why any earlier
                                    ' copy is deleted first.
                                    Using fstr As New FileStream(ExtraeCampo(drTerminal("RutaSincronizacion"), "") & "\" & NombreFichero, FileMode.CreateNew)
                                        astr.WriteTo(fstr)
                                        fstr.Flush()
                                        fstr.Close()
                                    End Using
                                    astr.Flush()
                                    astr.Close()
                                    Dim DatosPedido As DataSet = New DataSet
                                    ' The saved attachment is read back as a DataSet, with DTDs
                                    ' refused and no external resources resolved.
                                    Using lector As XmlReader = XmlReader.Create(CStr(ExtraeCampo(drTerminal("RutaSincronizacion"), "")) & "\" & NombreFichero, New XmlReaderSettings With {.DtdProcessing = DtdProcessing.Prohibit, .XmlResolver = Nothing})
                                        DatosPedido.ReadXml(lector)
                                    End Using
                                    If DatosPedido.Tables("Pedidos").Columns.Contains("FechaRecepcion") = False Then
                                        DatosPedido.Tables("Pedidos").Columns.Add("FechaRecepcion", GetType(DateTime))
                                    End If
                                    ' Only the first row of Pedidos gets the server receive time.
                                    ' FechaImportacion is added empty, so it exists for whatever
                                    ' fills it later.
                                    DatosPedido.Tables("Pedidos").Rows(0).Item("FechaRecepcion") = ObtenerFechaServidor()

                                    If DatosPedido.Tables("Pedidos").Columns.Contains("FechaImportacion") = False Then
                                        DatosPedido.Tables("Pedidos").Columns.Add("FechaImportacion", GetType(DateTime))
                                    End If

                                    ' The file is replaced with a version that embeds its schema,
                                    ' so the added DateTime columns keep their type when it is
                                    ' read again.
                                    File.Delete(ExtraeCampo(drTerminal("RutaSincronizacion"), "") & "\" & NombreFichero) 'eliminamos fichero
                                    DatosPedido.WriteXml(ExtraeCampo(drTerminal("RutaSincronizacion"), "") & "\" & NombreFichero, XmlWriteMode.WriteSchema)
                                Catch ex As Exception

                                End Try


                            End If
                        Next
                        ' Set for any matching message that has attachments, even if none of them
                        ' is named Pedido_.
                        CorreoRecibido = True
                    End If
                End If
            Next
        Else


            'Comprobamos si es uno de los nuestros.
            If Mensaje.Attachments.Count > 0 Then
                For Each a In Mensaje.Attachments
                    If a.Name.Contains("Datos") = True Then
                        Try
                            Dim NombreFichero As String = System.IO.Path.GetFileName(a.Name)
                            Dim astr As New MemoryStream
                            astr = a.ContentStream

                            ' CreateDirectory does nothing when the folder already exists, so it
                            ' is safe to call for every attachment.
                            Directory.CreateDirectory(Application.StartupPath & "\" & "ImportacionDatos\")
                            If File.Exists(Application.StartupPath & "\" & "ImportacionDatos\" & NombreFichero) = True Then
                                File.Delete(Application.StartupPath & "\" & "ImportacionDatos\" & NombreFichero)
                            End If
                            Using fstr As New FileStream(Application.StartupPath & "\" & "ImportacionDatos\" & NombreFichero, FileMode.CreateNew)
                                astr.WriteTo(fstr)
                                fstr.Flush()

                                'cerramos las conexiones .
                                fstr.Close()
                            End Using
                            astr.Flush()
                            astr.Close()

                            Dim bCompressedData As Byte()
                            Dim bOrgData As Byte()

                            ' The compressed copy is read back from disk, inflated with GZIP2 and
                            ' then deleted.
                            bCompressedData = System.IO.File.ReadAllBytes(Application.StartupPath & "\" & "ImportacionDatos\" & NombreFichero)
                            bOrgData = clfGzip.DecompressByte(bCompressedData)
                            File.Delete(Application.StartupPath & "\" & "ImportacionDatos\" & NombreFichero) 'eliminamos fichero
                            ' The output name is always Datos.xml, so when several matching
                            ' attachments arrive only the last one written remains.
                            System.IO.File.WriteAllBytes(Application.StartupPath & "\" & "ImportacionDatos\" & "Datos.xml", bOrgData)
                            CorreoRecibido = True
                        Catch ex As Exception

                        End Try

                    End If
                Next
            End If

        End If


    End Sub

#End Region


End Class
