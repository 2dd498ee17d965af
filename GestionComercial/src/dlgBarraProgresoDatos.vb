Imports System.Threading
Imports System.IO
Imports System.Data.SqlClient

Public Class dlgBarraProgresoDatos
    ''' <summary>
    ''' Path of the XML file that Leerarchivo imports; RecibirYImportar sets it itself before
    ''' calling Leerarchivo.
    ''' </summary>
    Public Archivo As String
    Public Hilo As Thread
    Public Contador As Integer
    Public ContadorMax As Integer
    ''' <summary>
    ''' Chooses the thread body at load: True runs RecibirYImportar, which fetches mail and then
    ''' imports, and False runs Leerarchivo directly on Archivo.
    ''' </summary>
    Public RecibImpor As Boolean = (False)
    Public Mensaje As String = ("IMPORTANDO DATOS")
    ''' <summary>
    ''' When True, the file is archived under ImportacionImagenes with the Imagenes_ prefix instead
    ''' of under ImportacionDatos with Datos_.
    ''' </summary>
    Public LeerImagenes As Boolean

    ''' <summary>
    ''' Runs on the worker thread: loads every table of the XML into a DataSet, replaces the
    ''' contents of the same-named database table with its rows, and archives the file only if no
    ''' table failed.
    ''' </summary>
    Sub Leerarchivo()
        Dim ds As DataSet = New DataSet()
        Dim cb As SqlCommandBuilder = New SqlCommandBuilder()
        Dim da As SqlDataAdapter
        Dim HuboError As Boolean = False
        System.Windows.Forms.Application.DoEvents()
        ' A missing file is not reported; the thread just ends and Timer1_Tick closes the dialog.
        If Not System.IO.File.Exists(Archivo) Then
        Else
            ds.ReadXml(Archivo)

            ContadorMax = ds.Tables.Count
            Contador = 0
            For Each dt As DataTable In ds.Tables
                ' Counted before the table is written, so with 3 tables the bar shows 1, 2 and 3
                ' out of 3 as each table starts.
                Contador = Contador + 1
                System.Windows.Forms.Application.DoEvents()
                Try
                    ' Table names come from the XML, so they are quoted as identifiers before
                    ' going into the SQL text.
                    EjecutaSQL("Delete from " & cb.QuoteIdentifier(dt.TableName), True, Nothing, Nothing)
                    da = New SqlDataAdapter("SELECT * FROM " & cb.QuoteIdentifier(dt.TableName), Conexion)
                    cb.DataAdapter = da
                    ' The insert command is generated from the SELECT's columns; Update then
                    ' inserts the rows that ReadXml loaded as added rows.
                    da.InsertCommand = cb.GetInsertCommand
                    da.Update(dt)
                    da.Dispose()
                Catch ex As Exception
                    MsgBox("Error" & ":" & ex.Message)
                    HuboError = True
                    da.Dispose()
                End Try
            Next
            ' After any failure the source file stays where it is and nothing is archived.
            If HuboError Then Exit Sub
            Dim Fecha As String = Format(ObtenerFechaServidor(Nothing), "ddMMyyyyHHmm")
            Dim Prefijo As String = If(LeerImagenes, "\ImportacionImagenes\Historial\Imagenes_", "\ImportacionDatos\Historial\Datos_")
            Dim FechaBase As String = Fecha
            Dim n As Integer = 0
            ' Finds a free archive name: with stamp S, if Datos_S.xml already exists in Historial,
            ' Datos_S_1.xml is tried, then Datos_S_2.xml, and so on.
            While System.IO.File.Exists(Application.StartupPath & Prefijo & Fecha & ".xml")
                n += 1
                Fecha = FechaBase & "_" & n
            End While
            If Not LeerImagenes Then
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\ImportacionDatos\Historial\")
                ' The file is renamed into its parent folder first, then moved into Historial
                ' under the same name.
                System.IO.File.Move(Archivo, Application.StartupPath & "\ImportacionDatos\" & "Datos_" & Fecha & ".xml")
                System.IO.File.Move(Application.StartupPath & "\ImportacionDatos\" & "Datos_" & Fecha & ".xml", Application.StartupPath & "\ImportacionDatos\Historial\" & "Datos_" & Fecha & ".xml")
            Else
                System.IO.Directory.CreateDirectory(Application.StartupPath & "\ImportacionImagenes\Historial\")
                System.IO.File.Move(Archivo, Application.StartupPath & "\ImportacionImagenes\" & "Imagenes_" & Fecha & ".xml")
                System.IO.File.Move(Application.StartupPath & "\ImportacionImagenes\" & "Imagenes_" & Fecha & ".xml", Application.StartupPath & "\ImportacionImagenes\Historial\" & "Imagenes_" & Fecha & ".xml")
            End If
        End If
    End Sub
    ''' <summary>
    ''' Fetches mail first and imports only if ImportacionDatos\Datos.xml exists after that step.
    ''' </summary>
    Sub RecibirYImportar()
        Mensaje = ("RECIBIENDO CORREOS")
        Dim e As New clsCorreoElectronico
        e.CorreosEntrantes()
        If System.IO.File.Exists(Application.StartupPath & "\ImportacionDatos\" & "Datos.xml") Then
            Mensaje = ("IMPORTANDO DATOS")
            Archivo = Application.StartupPath & "\ImportacionDatos\" & "Datos.xml"
            Leerarchivo()
        Else
            MsgBox("No ha recibido ningun correo con archivos de datos nuevos")
        End If
    End Sub
    Private Sub dlgBarraProgresoDatos_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The dialog refuses to close while the worker runs; Timer1_Tick closes it once the thread
        ' ends.
        If Hilo IsNot Nothing AndAlso Hilo.IsAlive Then
            e.Cancel = True
            Return
        End If
        ' The flag set at load is cleared only here, so it stays True for the whole run.
        ActualizandoVersionRepresentantes = False
    End Sub
    Private Sub dlgBarraProgresoDatos_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Windows.Forms.Application.DoEvents()
        ActualizandoVersionRepresentantes = True
        If RecibImpor Then
            Hilo = New Thread(AddressOf RecibirYImportar)
        Else
            Hilo = New Thread(AddressOf Leerarchivo)
        End If
        Hilo.Start()

    End Sub
    ''' <summary>
    ''' Polls the worker's public counters and message to refresh the bar and label.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        barra.Maximum = ContadorMax
        barra.Value = Contador

        Label1.Text = Mensaje

        Windows.Forms.Application.DoEvents()
        If Not Hilo.IsAlive Then
            Me.Close()
        End If
    End Sub
End Class
