Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports System.IO
Imports System.Threading

''' <summary>
''' Shared state and helpers that the whole program calls: the open connections and company,
''' the licensed modules, the SQL helpers (ConsultaSQL, EjecutaSQL...), the text and number
''' helpers used to build SQL and fill controls, the operator's permissions and the saved state
''' of the windows' controls.
''' </summary>
Public Module ModuloComun

#Region "Estado global"
    ''' <summary>Main window of the PC mode; frmPrincipal sets it on load.</summary>
    Public Principal As frmPrincipal
    ''' <summary>Settings of the company in use; frmSplash creates it after the connection.</summary>
    Public Aplicacion As clsAplicacion

    ''' <summary>Company database, main database (operators, menu, permissions) and TPV database.</summary>
    Public Conexion As SqlConnection
    Public conexionPrincipal As SqlConnection
    Public ConexionTPV As SqlConnection
    ''' <summary>MySQL link of the web shop.</summary>
    Public MSConexion As MySql.Data.MySqlClient.MySqlConnection

    Public CadenaConexion As String = ""
    Public CadenaConex As String = ""
    Public BaseDatosApli As String = "GestionComercial"
    Public BasePrincipal As String = "GestionComercial"
    Public DataBaseTPV As String = ""
    ''' <summary>Default name of the web shop's MySQL database (the settings window offers it).</summary>
    Public MyBaseDatosApli As String = ""
    ''' <summary>Company code: "00" is the base database, any other code is appended to its name.</summary>
    Public Empresa As String = "00"
    Public NombreEmpresa As String = ""
    Public VersionProducto As String = ""
    Public Codigo3Producto As String = ""

    ''' <summary>Date pattern that ExtraeCampo applies to date fields.</summary>
    Public Const FORMATO_FECHA As String = "dd/MM/yy"

    Public Enum ModosAplicacion
        PC
        PDA
        PRODUCCION
        COMUNICACIONMAQUINAS
        FERIA
        IMPORTACIONWEB
    End Enum
    Public ModoAplicacion As ModosAplicacion = ModosAplicacion.PC
    ''' <summary>Second PDA keyboard layout: Enter and Escape in place of the F21/F22 keys.</summary>
    Public ModoPda2 As Boolean

    'Módulos de la licencia (CargarVersionProducto los establece)
    Public moduloMultiEmpresa As Boolean
    Public moduloSinTallaColor As Boolean
    Public ModuloImportacion As Boolean
    Public moduloProduccion As Boolean
    Public moduloAlmacen As Boolean
    Public moduloPDAAlmacen As Boolean
    Public moduloRepresentantes As Boolean
    Public moduloPDARepresentantes As Boolean
    Public moduloTransportistas As Boolean
    Public moduloTPV As Boolean
    Public moduloWeb As Boolean
    Public ModuloIntrastat As Boolean
    Public ModuloControlLotes As Boolean
    Public moduloEDI As Boolean
    Public VersionRepresentantes As Boolean
    Public VersionAutonomos As Boolean
    Public VersionArticulosWeb As Boolean
    Public versionDemo As Boolean
    Public versionAlvario As Boolean

    'Impresoras de este puesto (DatosLocales.Impresoras)
    Public ImpresoraFax As String = ""
    Public ImpresoraAlbaran As String = ""
    Public ImpresoraGeneral As String = ""
    Public Structure strImpresorasDef
        ''' <summary>Printer of the sheet labels (registry value Impresoras\ImpresoraEtiq of this user).</summary>
        Dim ImpresoraEtiq As String
    End Structure
    ''' <summary>Printers chosen for this workstation, read from the user's registry each time.</summary>
    Public ReadOnly Property ImpresorasDef() As strImpresorasDef
        Get
            Dim Resultado As strImpresorasDef
            Resultado.ImpresoraEtiq = ""
            Try
                Using Clave As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(Module1.RutaRegistro & "Impresoras")
                    If Not Clave Is Nothing Then Resultado.ImpresoraEtiq = CStr(Clave.GetValue("ImpresoraEtiq", ""))
                End Using
            Catch ex As Exception
            End Try
            Return Resultado
        End Get
    End Property

    'Pestañas de las ventanas hijas de frmPrincipal
    Public UltimoMDIChildActivo As Integer
    Public ActualMDIChildActivo As Integer
    Public EliminandoMDIChild As Boolean

    'Hilos de fondo
    Public HiloRecepcionCorreos As Thread
    Public HiloRecepcionCorreosActivo As Boolean
    Public CorreoRecibido As Boolean
    Public HiloImpresionEtiquetas As Thread

    Public CategoriaComoNivel3 As Boolean
    ''' <summary>True while dlgBarraProgresoDatos sends data to the representatives' terminals.</summary>
    Public ActualizandoVersionRepresentantes As Boolean
    Public IvaXLineaComprasDef As Boolean
    Public IvaXLineaVentasDef As Boolean

    ''' <summary>Permissions of the operator logged in: one row per permission (ID, Nombre, Valor).</summary>
    Public DatosPermisos As DataTable
    ''' <summary>Sub-permissions of the operator logged in (ID, IDPermiso, Permiso, Nombre, Valor).</summary>
    Public DatosSubpermisos As DataTable

    ''' <summary>One address label waiting to be printed on a sheet of labels.</summary>
    Public Structure Etiq
        Dim CodCliente As String
        Dim Nombre As String
        Dim Direccion As String
        Dim Poblacion As String
        Dim Provincia As String
        Dim Pais As String
        Dim Telefono As String
        Dim RutaEtiq As String
        Dim TipoEtiq As String
    End Structure
    ''' <summary>Labels waiting to be printed; the last slot is always the empty one to fill next.</summary>
    Public BufferEtiq(0) As Etiq
#End Region

#Region "Lectura de campos"
    ''' <summary>
    ''' Value of a field read from the database: the default when it is DBNull or Nothing, a date
    ''' written with the given pattern, and any other value as it is. With no default it is Nothing, which a
    ''' number takes as 0 and a date as its empty value; a list column's Add can't take Nothing, so its callers pass "".
    ''' </summary>
    Public Function ExtraeCampo(ByVal Campo As Object, Optional ByVal PorDefecto As Object = Nothing, Optional ByVal FormatoFecha As String = "") As Object
        If Campo Is Nothing OrElse IsDBNull(Campo) Then Return PorDefecto
        If TypeOf Campo Is Date AndAlso FormatoFecha <> "" Then
            Return Format(CDate(Campo), FormatoFecha)
        End If
        Return Campo
    End Function

    ''' <summary>
    ''' Number written in a text (or a number): the default when it is not numeric. Decimales
    ''' rounds to that many decimals (-1 keeps them all); FormatoMiles returns it as text with
    ''' thousands separators.
    ''' </summary>
    Public Function TextoNumerico(ByVal Texto As Object, Optional ByVal PorDefecto As Object = 0, Optional ByVal Decimales As Integer = -1, Optional ByVal FormatoMiles As Boolean = False) As Object
        If Texto Is Nothing OrElse IsDBNull(Texto) Then Return PorDefecto
        Dim Valor As Decimal
        If TypeOf Texto Is String Then
            Dim Cadena As String = Trim(CStr(Texto))
            If Cadena = "" OrElse Not IsNumeric(Cadena) Then Return PorDefecto
            Try
                Valor = CDec(Cadena)
            Catch ex As Exception
                Return PorDefecto
            End Try
        ElseIf IsNumeric(Texto) Then
            Valor = CDec(Texto)
        Else
            Return PorDefecto
        End If
        If Decimales >= 0 Then Valor = Math.Round(Valor, Decimales, MidpointRounding.AwayFromZero)
        If FormatoMiles Then
            Return Valor.ToString("#,##0" & IIf(Decimales > 0, "." & New String("0"c, Math.Max(Decimales, 0)), ""))
        End If
        Return Valor
    End Function
#End Region

#Region "Consultas SQL"
    ''' <summary>Default command timeout in seconds when a caller passes none (or -1).</summary>
    Private Const TIEMPO_CONSULTA As Integer = 30

    Friend Function NuevaConexionEmpresa() As SqlConnection
        If CadenaConexion <> "" Then Return New SqlConnection(CadenaConexion)
        If Not Conexion Is Nothing Then Return New SqlConnection(Conexion.ConnectionString)
        Return New SqlConnection(CadenaConex)
    End Function

    Private Function NuevaConexionPrincipal() As SqlConnection
        If Not conexionPrincipal Is Nothing AndAlso conexionPrincipal.ConnectionString <> "" Then
            Return New SqlConnection(conexionPrincipal.ConnectionString)
        End If
        Return NuevaConexionEmpresa()
    End Function

    Private Function NuevaConexionTPV() As SqlConnection
        Return New SqlConnection(ConexionTPV.ConnectionString)
    End Function

    Private Sub AsignarParametros(ByVal Comando As SqlCommand, ByVal Parametros As IEnumerable(Of SqlParameter))
        If Parametros Is Nothing Then Exit Sub
        For Each p As SqlParameter In Parametros
            If Not p Is Nothing Then
                If p.Value Is Nothing Then p.Value = DBNull.Value
                Comando.Parameters.Add(p)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Fills Datos with the rows of SQL on the given connection (or a new one to the company when
    ''' Conex is Nothing). A connection that was closed is closed again afterwards.
    ''' </summary>
    Private Sub RellenarTabla(ByVal SQL As String, ByVal Datos As DataTable, ByVal Conex As SqlConnection, ByVal Tiempo As Integer, Optional ByVal Transaccion As SqlTransaction = Nothing)
        Dim Propia As Boolean = Conex Is Nothing
        If Propia Then Conex = NuevaConexionEmpresa()
        Dim Abierta As Boolean = (Conex.State = ConnectionState.Open)
        Try
            If Not Abierta Then Conex.Open()
            Using Comando As New SqlCommand(SQL, Conex)
                If Not Transaccion Is Nothing Then Comando.Transaction = Transaccion
                Comando.CommandTimeout = IIf(Tiempo < 0, TIEMPO_CONSULTA, Tiempo)
                Using Adaptador As New SqlDataAdapter(Comando)
                    Adaptador.Fill(Datos)
                End Using
            End Using
        Finally
            If Not Abierta Then Conex.Close()
            If Propia Then Conex.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Empties a DataTable before it is filled again, so one variable can be reused for several
    ''' queries and still hold only the last one: a plain table loses its rows and columns (the new
    ''' query brings its own), a typed table or a table of a DataSet only its rows.
    ''' </summary>
    Private Sub VaciarTabla(ByVal Datos As DataTable)
        Datos.Clear()
        If Datos.GetType() Is GetType(DataTable) AndAlso Datos.DataSet Is Nothing Then
            Datos.PrimaryKey = Nothing
            Datos.Constraints.Clear()
            Datos.Columns.Clear()
        End If
    End Sub

    ''' <summary>
    ''' Runs a query on the company database and leaves its rows in Datos.Tables(0) (or in the
    ''' table NombreTabla of Datos). An untyped DataSet is replaced by a new one, so a variable
    ''' reused for several queries always holds only the last one.
    ''' </summary>
    Public Sub ConsultaSQL(ByVal SQL As String, ByRef Datos As DataSet, Optional ByVal NombreTabla As String = "", Optional ByVal Conex As SqlConnection = Nothing)
        Dim Tabla As DataTable
        If NombreTabla = "" Then
            If Datos Is Nothing OrElse Datos.GetType() Is GetType(DataSet) Then
                Datos = New DataSet
                Tabla = Datos.Tables.Add("Table")
            ElseIf Datos.Tables.Count > 0 Then
                Tabla = Datos.Tables(0)
                Tabla.Clear()
            Else
                Tabla = Datos.Tables.Add("Table")
            End If
        Else
            If Datos Is Nothing Then Datos = New DataSet
            If Datos.Tables.Contains(NombreTabla) Then
                Tabla = Datos.Tables(NombreTabla)
                Tabla.Clear()
            Else
                Tabla = Datos.Tables.Add(NombreTabla)
            End If
        End If
        RellenarTabla(SQL, Tabla, Conex, TIEMPO_CONSULTA)
    End Sub

    ''' <summary>
    ''' Runs a query on the company database (or on Conex) and loads its rows in Datos, which is
    ''' emptied first. MantenerConexion leaves an open Conex open; Tiempo is the timeout in seconds
    ''' (-1 for the default).
    ''' </summary>
    Public Sub ConsultaSQL(ByVal SQL As String, ByRef Datos As DataTable, Optional ByVal Conex As SqlConnection = Nothing, Optional ByVal MantenerConexion As Boolean = True, Optional ByVal Tiempo As Integer = -1)
        If Datos Is Nothing Then Datos = New DataTable
        VaciarTabla(Datos)
        RellenarTabla(SQL, Datos, Conex, Tiempo)
        If Not MantenerConexion AndAlso Not Conex Is Nothing Then Conex.Close()
    End Sub

    ''' <summary>The same on a DataSet through a given connection (see the DataTable form).</summary>
    Public Sub ConsultaSQL(ByVal SQL As String, ByRef Datos As DataSet, ByVal Conex As SqlConnection, Optional ByVal MantenerConexion As Boolean = True, Optional ByVal Tiempo As Integer = -1)
        If Datos Is Nothing OrElse Datos.GetType() Is GetType(DataSet) Then Datos = New DataSet
        Dim Tabla As DataTable = If(Datos.Tables.Count > 0, Datos.Tables(0), Datos.Tables.Add("Table"))
        Tabla.Clear()
        RellenarTabla(SQL, Tabla, Conex, Tiempo)
        If Not MantenerConexion AndAlso Not Conex Is Nothing Then Conex.Close()
    End Sub

    ''' <summary>Query on the company database with a timeout in seconds (-1 for the default).</summary>
    Public Sub ConsultaSQL(ByVal SQL As String, ByRef Datos As DataTable, ByVal Tiempo As Integer)
        ConsultaSQL(SQL, Datos, Nothing, True, Tiempo)
    End Sub

    ''' <summary>Query inside an open transaction: its rows go to Datos, which is emptied first.</summary>
    Public Sub ConsultaSQL(ByVal SQL As String, ByRef Datos As DataTable, ByVal Transaccion As SqlTransaction)
        If Datos Is Nothing Then Datos = New DataTable
        VaciarTabla(Datos)
        RellenarTabla(SQL, Datos, Transaccion.Connection, -1, Transaccion)
    End Sub

    ''' <summary>
    ''' Query on the company database that reports failure instead of raising it: False, with the
    ''' error text in Errores, when the query fails.
    ''' </summary>
    Public Function ConsultaSQL(ByVal SQL As String, ByRef Errores As String, ByRef Datos As DataTable) As Boolean
        Try
            ConsultaSQL(SQL, Datos, Nothing, True, -1)
            Errores = ""
            Return True
        Catch ex As Exception
            Errores = ex.Message
            Return False
        End Try
    End Function

    ''' <summary>Query whose rows go to the table NombreTabla of Datos (as ConsultaSQL with a table name).</summary>
    Public Sub ConsultaSQL4(ByVal SQL As String, ByRef Datos As DataSet, ByVal NombreTabla As String)
        ConsultaSQL(SQL, Datos, NombreTabla)
    End Sub

    ''' <summary>
    ''' Adds a row to Tabla in the company database: Campos is the list of columns and Valores the
    ''' list of their values as the caller writes them for SQL. Returns the rows added, -1 on failure.
    ''' </summary>
    Public Function GuardaDatos(ByVal Tabla As String, ByVal Campos As String, ByVal Valores As String) As Integer
        Return EjecutaSQL("INSERT INTO " & Tabla & " (" & Campos & ") VALUES (" & Valores & ")")
    End Function

    ''' <summary>Query on the main database (operators, menus, permissions, companies).</summary>
    Public Sub ConsultaSQLPrincipal(ByVal SQL As String, ByRef Datos As DataSet)
        Dim Conex As SqlConnection = NuevaConexionPrincipal()
        Try
            ConsultaSQL(SQL, Datos, "", Conex)
        Finally
            Conex.Dispose()
        End Try
    End Sub

    Public Sub ConsultaSQLPrincipal(ByVal SQL As String, ByRef Datos As DataTable)
        Dim Conex As SqlConnection = NuevaConexionPrincipal()
        Try
            ConsultaSQL(SQL, Datos, Conex)
        Finally
            Conex.Dispose()
        End Try
    End Sub

    ''' <summary>Query on the TPV database.</summary>
    Public Sub ConsultaSQLTPV(ByVal SQL As String, ByRef Datos As DataSet)
        Dim Conex As SqlConnection = NuevaConexionTPV()
        Try
            ConsultaSQL(SQL, Datos, "", Conex)
        Finally
            Conex.Dispose()
        End Try
    End Sub

    Public Sub ConsultaSQLTPV(ByVal SQL As String, ByRef Datos As DataTable)
        Dim Conex As SqlConnection = NuevaConexionTPV()
        Try
            ConsultaSQL(SQL, Datos, Conex)
        Finally
            Conex.Dispose()
        End Try
    End Sub

    ''' <summary>Query on the web shop's MySQL database; the rows go to Datos.Tables(0).</summary>
    Public Sub ConsultaMySQL(ByVal SQL As String, ByRef Datos As DataSet)
        Datos = New DataSet
        Dim Abierta As Boolean = (MSConexion.State = ConnectionState.Open)
        Try
            If Not Abierta Then MSConexion.Open()
            Using Adaptador As New MySql.Data.MySqlClient.MySqlDataAdapter(SQL, MSConexion)
                Adaptador.Fill(Datos)
            End Using
        Finally
            If Not Abierta Then MSConexion.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs a statement on the company database (or on Conex) and returns the rows it changed, or
    ''' -1 when it failed; MostrarError then shows the error. Values go in as parameters.
    ''' </summary>
    Public Function EjecutaSQL(ByVal SQL As String, Optional ByVal MostrarError As Boolean = False, Optional ByVal Parametros As SqlParameter() = Nothing, Optional ByVal Conex As SqlConnection = Nothing) As Integer
        Dim Propia As Boolean = Conex Is Nothing
        If Propia Then Conex = NuevaConexionEmpresa()
        Dim Abierta As Boolean = (Conex.State = ConnectionState.Open)
        Try
            If Not Abierta Then Conex.Open()
            Using Comando As New SqlCommand(SQL, Conex)
                Comando.CommandTimeout = TIEMPO_CONSULTA
                AsignarParametros(Comando, Parametros)
                Dim Filas As Integer = Comando.ExecuteNonQuery()
                Comando.Parameters.Clear()
                Return Filas
            End Using
        Catch ex As Exception
            If MostrarError Then MsgBox("Error al ejecutar la sentencia SQL:" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Return -1
        Finally
            If Not Abierta Then Conex.Close()
            If Propia Then Conex.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Runs a statement on the given connection and returns "" when it worked or the error text.
    ''' AbrirConexion opens it when it is closed, CerrarConexion closes it again afterwards (one that
    ''' was already open is left open); Tiempo is the timeout in seconds.
    ''' </summary>
    Public Function EjecutaSQL(ByVal SQL As String, ByVal Conex As SqlConnection, Optional ByVal AbrirConexion As Boolean = True, Optional ByVal CerrarConexion As Boolean = True, Optional ByVal Tiempo As Integer = TIEMPO_CONSULTA) As String
        Dim Propia As Boolean = Conex Is Nothing
        If Propia Then Conex = NuevaConexionEmpresa()
        ' A connection the caller already had open stays open for the caller.
        Dim Abierta As Boolean = (Conex.State = ConnectionState.Open)
        Try
            If AbrirConexion AndAlso Not Abierta Then Conex.Open()
            Using Comando As New SqlCommand(SQL, Conex)
                Comando.CommandTimeout = IIf(Tiempo < 0, TIEMPO_CONSULTA, Tiempo)
                Comando.ExecuteNonQuery()
            End Using
            Return ""
        Catch ex As Exception
            Return ex.Message
        Finally
            If (CerrarConexion OrElse Propia) AndAlso Not Abierta Then Conex.Close()
            If Propia Then Conex.Dispose()
        End Try
    End Function

    ''' <summary>Statement on the main database; returns the rows changed or -1 on failure.</summary>
    Public Function EjecutaSQLPrincipal(ByVal SQL As String, Optional ByVal MostrarError As Boolean = False) As Integer
        Dim Conex As SqlConnection = NuevaConexionPrincipal()
        Try
            Return EjecutaSQL(SQL, MostrarError, Nothing, Conex)
        Finally
            Conex.Dispose()
        End Try
    End Function

    ''' <summary>Statement inside an open transaction; returns "" when it worked or the error text.</summary>
    Public Function EjecutaSQLTransaccion(ByVal SQL As String, ByVal Transaccion As SqlTransaction, Optional ByVal Parametros As SqlParameter() = Nothing) As String
        Try
            Using Comando As New SqlCommand(SQL, Transaccion.Connection, Transaccion)
                Comando.CommandTimeout = TIEMPO_CONSULTA
                AsignarParametros(Comando, Parametros)
                Comando.ExecuteNonQuery()
                Comando.Parameters.Clear()
            End Using
            Return ""
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    ''' <summary>Statement inside a transaction on the TPV database; "" or the error text.</summary>
    Public Function EjecutaSQLTPVTransaccion(ByVal SQL As String, ByVal Transaccion As SqlTransaction) As String
        Return EjecutaSQLTransaccion(SQL, Transaccion)
    End Function

    ''' <summary>
    ''' Opens Con when needed (a new company connection when it is Nothing) and starts a
    ''' ReadCommitted transaction on it, handed back in Transaccion.
    ''' </summary>
    Public Sub IniciaTransaccion(ByRef Con As SqlConnection, ByRef Transaccion As SqlTransaction)
        If Con Is Nothing Then Con = NuevaConexionEmpresa()
        If Con.State <> ConnectionState.Open Then Con.Open()
        Transaccion = Con.BeginTransaction(IsolationLevel.ReadCommitted)
    End Sub

    ''' <summary>
    ''' Statement on the web shop's MySQL database; returns the rows changed, or -1 when it failed
    ''' (MostrarError then shows the error).
    ''' </summary>
    Public Function EjecutaMySQL(ByVal SQL As String, Optional ByVal MostrarError As Boolean = True) As Integer
        Dim Abierta As Boolean = (MSConexion.State = ConnectionState.Open)
        Try
            If Not Abierta Then MSConexion.Open()
            Using Comando As New MySql.Data.MySqlClient.MySqlCommand(SQL, MSConexion)
                Return Comando.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            If MostrarError Then MsgBox("Error al ejecutar la sentencia MySQL:" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Return -1
        Finally
            If Not Abierta Then MSConexion.Close()
        End Try
    End Function

    ''' <summary>Date and time of the database server (the local clock when it cannot be read).</summary>
    Public Function ObtenerFechaServidor(Optional ByVal Conex As SqlConnection = Nothing) As Date
        Dim Tabla As New DataTable
        Try
            ConsultaSQL("SELECT GETDATE() AS Fecha", Tabla, Conex)
            If Tabla.Rows.Count > 0 AndAlso Not IsDBNull(Tabla.Rows(0)(0)) Then Return CDate(Tabla.Rows(0)(0))
        Catch ex As Exception
        End Try
        Return Now
    End Function

    ''' <summary>Name of the company in use, from DatosEmpresa.</summary>
    Public Function ObtenerNombreEmpresa() As String
        Dim Tabla As New DataTable
        Try
            ConsultaSQL("SELECT Nombre FROM DatosEmpresa", Tabla, -1)
            If Tabla.Rows.Count > 0 Then Return CStr(ExtraeCampo(Tabla.Rows(0)("Nombre"), ""))
        Catch ex As Exception
        End Try
        Return ""
    End Function
#End Region

#Region "Valores para SQL"
    ''' <summary>Text for a quoted SQL literal: quotes doubled, Nothing/DBNull as "".</summary>
    Public Function SqlStr(ByVal Valor As Object) As String
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return CStr(Valor).Replace("'", "''")
    End Function

    ''' <summary>Date for a quoted SQL literal, dd/MM/yyyy (with the time when ConHora).</summary>
    Public Function SqlFecha(ByVal Fecha As Object, Optional ByVal ConHora As Boolean = False) As String
        If Fecha Is Nothing OrElse IsDBNull(Fecha) Then Return ""
        If TypeOf Fecha Is String AndAlso Not IsDate(Fecha) Then Return ""
        Return Format(CDate(Fecha), IIf(ConHora, "dd/MM/yyyy HH:mm:ss", "dd/MM/yyyy"))
    End Function

    ''' <summary>Number for SQL: a dot as decimal separator, no thousands separators.</summary>
    Public Function SqlNumero(ByVal Valor As Object) As String
        Dim Numero As Decimal = TextoNumerico(Valor, 0)
        Return Numero.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>Boolean for a quoted SQL bit: "1" or "0".</summary>
    Public Function SqlBooleano(ByVal Valor As Object) As String
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return "0"
        Return IIf(CBool(Valor), "1", "0")
    End Function

    ''' <summary>Date and time as MySQL writes them: yyyy-MM-dd HH:mm:ss.</summary>
    Public Function FechaHoraMySQL(ByVal Fecha As Object) As String
        If Fecha Is Nothing OrElse IsDBNull(Fecha) OrElse Not IsDate(Fecha) Then Return "0000-00-00 00:00:00"
        Return Format(CDate(Fecha), "yyyy-MM-dd HH:mm:ss")
    End Function

    ''' <summary>
    ''' Value for a connection string keyword. One with ";", "=", quotes or edge spaces goes in
    ''' double quotes with inner ones doubled, so it stays one value; others go as they are.
    ''' </summary>
    Public Function ValorCadenaConexion(ByVal Valor As Object) As String
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Dim Texto As String = CStr(Valor)
        If Texto.IndexOfAny(";=""'".ToCharArray()) < 0 AndAlso Texto.Trim() = Texto Then Return Texto
        Return """" & Texto.Replace("""", """""") & """"
    End Function
#End Region

#Region "Texto"
    ''' <summary>Pads Texto on the left with Caracter to Longitud characters (longer text is kept).</summary>
    Public Function RellenaCar(ByVal Texto As Object, ByVal Longitud As Integer, ByVal Caracter As String) As String
        Dim Cadena As String = If(Texto Is Nothing OrElse IsDBNull(Texto), "", CStr(Texto))
        If Caracter = "" Then Caracter = " "
        Return Cadena.PadLeft(Longitud, Caracter.Chars(0))
    End Function

    ''' <summary>Pads Texto on the right with Caracter to Longitud characters (longer text is kept).</summary>
    Public Function RellenaCar2(ByVal Texto As Object, ByVal Longitud As Integer, ByVal Caracter As String) As String
        Dim Cadena As String = If(Texto Is Nothing OrElse IsDBNull(Texto), "", CStr(Texto))
        If Caracter = "" Then Caracter = " "
        Return Cadena.PadRight(Longitud, Caracter.Chars(0))
    End Function

    ''' <summary>Fixed-width field: Texto cut or padded on the right with Caracter to exactly Longitud.</summary>
    Public Function RellenaCaracter(ByVal Texto As Object, ByVal Longitud As Integer, ByVal Caracter As String) As String
        Dim Cadena As String = RellenaCar2(Texto, Longitud, Caracter)
        Return Cadena.Substring(0, Longitud)
    End Function

    ''' <summary>Text without accents or diaeresis (á→a, Ü→U...); ñ and Ñ stay.</summary>
    Public Function QuitaAcentos(ByVal Texto As Object) As String
        If Texto Is Nothing OrElse IsDBNull(Texto) Then Return ""
        Dim Con As String = "áéíóúàèìòùäëïöüâêîôûÁÉÍÓÚÀÈÌÒÙÄËÏÖÜÂÊÎÔÛ"
        Dim Sin As String = "aeiouaeiouaeiouaeiouAEIOUAEIOUAEIOUAEIOU"
        Dim Resultado As New System.Text.StringBuilder(CStr(Texto))
        For i As Integer = 0 To Resultado.Length - 1
            Dim Pos As Integer = Con.IndexOf(Resultado(i))
            If Pos >= 0 Then Resultado(i) = Sin(Pos)
        Next
        Return Resultado.ToString
    End Function

    Public Function QuitarAcentos(ByVal Texto As Object) As String
        Return QuitaAcentos(Texto)
    End Function

    ''' <summary>Blank filler of a fixed-width record: Longitud spaces.</summary>
    Public Function Libre(ByVal Longitud As Integer) As String
        Return Space(Math.Max(Longitud, 0))
    End Function

    ''' <summary>A code padded on the left with zeros to Longitud characters ("7" gives "007" for 3).</summary>
    Public Function Rellena(ByVal Texto As String, ByVal Longitud As Integer) As String
        Return RellenaCar(Texto, Longitud, "0")
    End Function

    ''' <summary>Only the digits of a value ("12 uds." gives "12").</summary>
    Public Function SoloNumeros(ByVal Valor As Object) As String
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return PermitirCaracteres(CStr(Valor), "0123456789")
    End Function

    ''' <summary>Spanish name of a month (1 to 12); Nothing for any other number.</summary>
    Public Function TextoMes(ByVal Mes As Integer) As String
        Select Case Mes
            Case 1 : Return "Enero"
            Case 2 : Return "Febrero"
            Case 3 : Return "Marzo"
            Case 4 : Return "Abril"
            Case 5 : Return "Mayo"
            Case 6 : Return "Junio"
            Case 7 : Return "Julio"
            Case 8 : Return "Agosto"
            Case 9 : Return "Septiembre"
            Case 10 : Return "Octubre"
            Case 11 : Return "Noviembre"
            Case 12 : Return "Diciembre"
        End Select
        Return Nothing
    End Function

    ''' <summary>Number (1 to 12) of a month written by TextoMes; 0 when the text names no month.</summary>
    Public Function NumeroMes(ByVal Mes As String) As Integer
        For i As Integer = 1 To 12
            If String.Compare(TextoMes(i), Trim(Mes), True) = 0 Then Return i
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Text as a web address piece: no accents, letters and digits kept, every other run of
    ''' characters turned into a single "-" ("Camisa Niño 2ª" gives "Camisa-Nino-2").
    ''' </summary>
    Public Function CadenaFormatoUrl(ByVal Texto As String) As String
        Dim Limpio As String = QuitaAcentos(Texto).Replace("ñ", "n").Replace("Ñ", "N")
        Dim Resultado As New System.Text.StringBuilder
        For Each c As Char In Limpio
            If (c >= "a"c AndAlso c <= "z"c) OrElse (c >= "A"c AndAlso c <= "Z"c) OrElse Char.IsDigit(c) Then
                Resultado.Append(c)
            ElseIf Resultado.Length > 0 AndAlso Resultado(Resultado.Length - 1) <> "-"c Then
                Resultado.Append("-"c)
            End If
        Next
        Return Resultado.ToString.TrimEnd("-"c)
    End Function

    ''' <summary>
    ''' Keeps the characters of Texto that are in Permitidos. Inicio and Longitud (-1: to the end)
    ''' choose the part of Texto that is read, as Mid does.
    ''' </summary>
    Public Function PermitirCaracteres(ByVal Texto As String, ByVal Permitidos As String, Optional ByVal Inicio As Integer = 1, Optional ByVal Longitud As Integer = -1) As String
        If Texto Is Nothing Then Return ""
        Dim Parte As String = If(Longitud < 0, Mid(Texto, Inicio), Mid(Texto, Inicio, Longitud))
        Dim Resultado As New System.Text.StringBuilder
        For Each c As Char In Parte
            If Permitidos.IndexOf(c) >= 0 Then Resultado.Append(c)
        Next
        Return Resultado.ToString
    End Function

    ''' <summary>Check digit of an EAN-13 from its first 12 digits.</summary>
    Public Function CalculaDigitoEAN13(ByVal Codigo As String) As String
        Dim Suma As Integer = 0
        Dim Cifras As String = Left(Codigo, 12)
        For i As Integer = 0 To Cifras.Length - 1
            Dim d As Integer = Val(Cifras.Chars(i))
            ' Counting from the left, odd positions weigh 1 and even positions weigh 3.
            Suma += IIf(i Mod 2 = 0, d, d * 3)
        Next
        Return CStr((10 - (Suma Mod 10)) Mod 10)
    End Function
#End Region

#Region "Documentos y cuentas"
    ''' <summary>Spanish NIF: 8 digits and the letter of the number modulo 23.</summary>
    Public Function ComprobarNIF(ByVal NIF As String) As Boolean
        Const Letras As String = "TRWAGMYFPDXBNJZSQVHLCKE"
        NIF = UCase(Trim(Replace(Replace(NIF, "-", ""), " ", "")))
        If NIF.Length < 2 Then Return False
        Dim Numero As String = NIF.Substring(0, NIF.Length - 1)
        Dim Letra As Char = NIF.Chars(NIF.Length - 1)
        If Numero = "" OrElse Not Numero.All(Function(c) Char.IsDigit(c)) Then Return False
        Return Letras.Chars(CInt(CLng(Numero) Mod 23)) = Letra
    End Function

    ''' <summary>
    ''' Spanish CIF: a letter, 7 digits and a control character (digit or letter) computed from the
    ''' digits.
    ''' </summary>
    Public Function ComprobarCIF(ByVal CIF As String) As Boolean
        CIF = UCase(Trim(Replace(Replace(CIF, "-", ""), " ", "")))
        If CIF.Length <> 9 Then Return False
        If "ABCDEFGHJKLMNPQRSUVW".IndexOf(CIF.Chars(0)) < 0 Then Return False
        Dim Cifras As String = CIF.Substring(1, 7)
        If Not Cifras.All(Function(c) Char.IsDigit(c)) Then Return False
        Dim Suma As Integer = 0
        For i As Integer = 0 To 6
            Dim d As Integer = Val(Cifras.Chars(i))
            If i Mod 2 = 0 Then
                d *= 2
                Suma += d \ 10 + d Mod 10
            Else
                Suma += d
            End If
        Next
        Dim Control As Integer = (10 - Suma Mod 10) Mod 10
        Dim Ultimo As Char = CIF.Chars(8)
        Return Ultimo = CStr(Control) OrElse Ultimo = "JABCDEFGHI".Chars(Control)
    End Function

    ''' <summary>Digits of an accounting subaccount (Subcuentas.Digitos; 7 when it is not set).</summary>
    Public Function DigitosSubcuentaContable() As Integer
        Dim Tabla As New DataTable
        Dim Digitos As Integer = 7
        Try
            ConsultaSQL("SELECT Digitos FROM Subcuentas", Tabla, -1)
            ' With several rows, the last one wins, as in the subaccounts window.
            For Each Fila As DataRow In Tabla.Rows
                Digitos = CInt(ExtraeCampo(Fila("Digitos"), 7))
            Next
        Catch ex As Exception
        End Try
        Return Digitos
    End Function

    ''' <summary>
    ''' Accounting shorthand: a dot in a subaccount stands for the zeros that fill it to its digits,
    ''' so with 7 digits "43.5" gives "4300005". Text without a dot is returned as it is.
    ''' </summary>
    Public Function CodigoContable(ByVal Texto As String) As String
        If Texto Is Nothing OrElse Not Texto.Contains(".") Then Return Texto
        Dim Pos As Integer = Texto.IndexOf("."c)
        Dim Izquierda As String = Texto.Substring(0, Pos)
        Dim Derecha As String = Texto.Substring(Pos + 1).Replace(".", "")
        Dim Ceros As Integer = DigitosSubcuentaContable() - Izquierda.Length - Derecha.Length
        Return Izquierda & New String("0"c, Math.Max(Ceros, 0)) & Derecha
    End Function

    ''' <summary>Whether a subaccount has the configured number of digits, handed back in Digitos.</summary>
    Public Function CompruebaDigitosSubcuenta(ByVal Subcuenta As String, ByRef Digitos As Integer) As Boolean
        Digitos = DigitosSubcuentaContable()
        Return Len(Subcuenta) = Digitos
    End Function

    ''' <summary>
    ''' Checks that the accounting export is configured (ConfigContabilidad and, with
    ''' ComprobarSubcuentas, the subaccounts). MensajeError tells what is missing ("" when all is
    ''' set); MensajeContable gets the general sales subaccount, which a new article takes as its own.
    ''' </summary>
    Public Sub CompruebaConfigContabilidad(ByVal ComprobarConfiguracion As Boolean, ByVal ComprobarSubcuentas As Boolean, ByRef MensajeError As String, ByRef MensajeContable As String)
        MensajeError = ""
        Dim Tabla As New DataTable
        If ComprobarConfiguracion Then
            ConsultaSQL("SELECT * FROM ConfigContabilidad", Tabla, -1)
            If Tabla.Rows.Count = 0 Then
                MensajeError = "No se ha configurado la contabilidad"
                Exit Sub
            End If
        End If
        If ComprobarSubcuentas Then
            Tabla = New DataTable
            ConsultaSQL("SELECT Digitos FROM Subcuentas", Tabla, -1)
            If Tabla.Rows.Count = 0 Then
                MensajeError = "No se han configurado las subcuentas contables"
                Exit Sub
            End If
        End If
        Tabla = New DataTable
        ConsultaSQL("SELECT SubEmitidas FROM Subcuentas", Tabla, -1)
        If Tabla.Rows.Count > 0 Then MensajeContable = ExtraeCampo(Tabla.Rows(0)("SubEmitidas"), "", "dd/MM/yy")
    End Sub

    ''' <summary>Control digits of a Spanish bank account (entity, office, DC, account number).</summary>
    Public Function CalcularCuentaCorrecta(ByVal Entidad As String, ByVal Oficina As String, ByVal DC As String, ByVal Cuenta As String) As Boolean
        If Len(Entidad) <> 4 OrElse Len(Oficina) <> 4 OrElse Len(DC) <> 2 OrElse Len(Cuenta) <> 10 Then Return False
        If Not IsNumeric(Entidad & Oficina & DC & Cuenta) Then Return False
        Return DigitoControlCuenta("00" & Entidad & Oficina) & DigitoControlCuenta(Cuenta) = DC
    End Function

    Private Function DigitoControlCuenta(ByVal Cifras As String) As String
        Dim Pesos() As Integer = {1, 2, 4, 8, 5, 10, 9, 7, 3, 6}
        Dim Suma As Integer = 0
        For i As Integer = 0 To 9
            Suma += Val(Cifras.Chars(i)) * Pesos(i)
        Next
        Dim Digito As Integer = 11 - Suma Mod 11
        If Digito = 11 Then Digito = 0
        If Digito = 10 Then Digito = 1
        Return CStr(Digito)
    End Function

    ''' <summary>The two control digits (DC) of a Spanish bank account; "" when its parts are not numbers of 4, 4 and 10 digits.</summary>
    Public Function DigitoControl(ByVal Entidad As String, ByVal Oficina As String, ByVal Cuenta As String) As String
        If Len(Entidad) <> 4 OrElse Len(Oficina) <> 4 OrElse Len(Cuenta) <> 10 OrElse Not IsNumeric(Entidad & Oficina & Cuenta) Then Return ""
        Return DigitoControlCuenta("00" & Entidad & Oficina) & DigitoControlCuenta(Cuenta)
    End Function

    ''' <summary>Spanish IBAN ("ES" + 2 check digits + the 20-digit account) of a bank account.</summary>
    Public Function CalculoIBAN(ByVal Entidad As String, ByVal Oficina As String, ByVal DC As String, ByVal Cuenta As String) As String
        Dim CCC As String = Trim(Entidad) & Trim(Oficina) & Trim(DC) & Trim(Cuenta)
        If CCC.Length <> 20 OrElse Not IsNumeric(CCC) Then Return ""
        ' ES = 14 28, followed by 00 for the check digits.
        Dim Resto As Integer = 0
        For Each c As Char In CCC & "142800"
            Resto = (Resto * 10 + Val(c)) Mod 97
        Next
        Return "ES" & Format(98 - Resto, "00") & CCC
    End Function
#End Region

#Region "Controles"
    ''' <summary>Input kinds of FormatoTextBox.</summary>
    Public Enum TipoDecimalesTextBox
        Entero = 1
        EnteroConSigno = 2
        Decimal2 = 5
        Decimal6 = 6
        DecimalConSigno = 7
        Texto = 55
        Referencia = 56
        Cuenta = 57
        Mayusculas = 58
    End Enum

    ''' <summary>
    ''' Names the windows give to the input kinds of FormatoTextBox, each the same code as the
    ''' TipoDecimalesTextBox member it stands for.
    ''' </summary>
    Public Enum TipoCampoTexto
        Numerico = TipoDecimalesTextBox.Entero
        NumericoAmpliado = TipoDecimalesTextBox.DecimalConSigno
        VariosDatos = TipoDecimalesTextBox.Texto
    End Enum
    Public Enum Formatos
        Normal = TipoDecimalesTextBox.Texto
        Texto100 = TipoDecimalesTextBox.Texto
        Número = TipoDecimalesTextBox.Entero
        Decimales = TipoDecimalesTextBox.Decimal6
        Moneda = TipoDecimalesTextBox.Decimal2
        Referencia = TipoDecimalesTextBox.Referencia
        Subcuenta = TipoDecimalesTextBox.Cuenta
        Cuentas = TipoDecimalesTextBox.Cuenta
    End Enum
    Public Enum FormatoDatos
        Alfanumerico = TipoDecimalesTextBox.Texto
    End Enum
    Public Enum TiposTextBox
        Cadena = TipoDecimalesTextBox.Texto
        [Boolean] = TipoDecimalesTextBox.Texto
        DireccionEmail = TipoDecimalesTextBox.Texto
    End Enum
    Public Enum FormatoDecimales
        Texto = TipoDecimalesTextBox.Texto
        Cantidades = TipoDecimalesTextBox.Decimal6
        Precios = TipoDecimalesTextBox.Decimal6
    End Enum
    Public Enum tipoFormatoTextBox
        Numerico = TipoDecimalesTextBox.Entero
        CodigoBarras = TipoDecimalesTextBox.Referencia
    End Enum
    Public Enum TiposFormatoTextBox
        NumeroRemesa = TipoDecimalesTextBox.Entero
    End Enum
    Public Enum TipoLetra
        Altas = TipoDecimalesTextBox.Mayusculas
        Incoterms = TipoDecimalesTextBox.Mayusculas
    End Enum
    Public Enum CampoExt
        Nombre = TipoDecimalesTextBox.Texto
        Referencia = TipoDecimalesTextBox.Referencia
    End Enum
    Public Enum TipoTextoFormato
        Entero = TipoDecimalesTextBox.Entero
        Decimales = TipoDecimalesTextBox.Decimal6
    End Enum
    Public Enum TipoSQL
        Articulo = TipoDecimalesTextBox.Referencia
    End Enum
    Public Enum TipoFormato
        Porcentaje = TipoDecimalesTextBox.Decimal2
    End Enum
    Public Enum Decimales
        Porcentaje = TipoDecimalesTextBox.Decimal2
    End Enum
    ''' <summary>
    ''' Actions of dlgEntregaRecepcionConsumoMP.Accion (0 delivery, 1 reception, 2 consumption,
    ''' 3 return). SalidaEntrega: raw material leaves stock into the order, a consumption.
    ''' </summary>
    Public Enum TipoCapturaEntradaSalida
        SalidaEntrega = 2
    End Enum
    ''' <summary>The Intrastat regime types (Tipo of RegimenesEstadisticosIntrastat) under their accented names.</summary>
    Public Enum TiposRegimenIntrastat
        Introducción = clsRegimenEstadisticoIntrastat.TiposRegimenesEstadisticos.Introduccion
        Expedición = clsRegimenEstadisticoIntrastat.TiposRegimenesEstadisticos.Expedicion
    End Enum
    Public Enum TipoCeldadgCompra
        Importe = TipoDecimalesTextBox.DecimalConSigno
    End Enum
    Public Enum TipoCeldaDatGridCliente
        numero = TipoDecimalesTextBox.Entero
    End Enum
    Public Enum TextBoxFormat
        SoloMayuculas = TipoDecimalesTextBox.Mayusculas
    End Enum

    ''' <summary>
    ''' Cleans what was typed in a text box (or a grid's editing box) on TextChanged so that it
    ''' fits the kind of value: digits only, a number (digits, separators, a leading minus), a code
    ''' in capitals... Text (55) is left as typed.
    ''' </summary>
    Public Sub FormatoTextBox(ByVal sender As Object, Optional ByVal Tipo As Integer = TipoDecimalesTextBox.Texto)
        Dim Caja As TextBoxBase = TryCast(sender, TextBoxBase)
        If Caja Is Nothing Then Exit Sub
        Dim Original As String = Caja.Text
        Dim Nuevo As String = Original
        Select Case Tipo
            Case TipoDecimalesTextBox.Entero
                Nuevo = PermitirCaracteres(Original, "0123456789")
            Case TipoDecimalesTextBox.Cuenta
                ' The dot stays: CodigoContable turns it into the zeros of the subaccount.
                Nuevo = PermitirCaracteres(Original, "0123456789.")
            Case TipoDecimalesTextBox.EnteroConSigno
                Nuevo = FiltrarNumero(Original, False)
            Case TipoDecimalesTextBox.Decimal2, TipoDecimalesTextBox.Decimal6, TipoDecimalesTextBox.DecimalConSigno
                Nuevo = FiltrarNumero(Original, True)
            Case TipoDecimalesTextBox.Referencia, TipoDecimalesTextBox.Mayusculas
                Nuevo = UCase(Original)
        End Select
        If Nuevo <> Original Then
            Dim Posicion As Integer = Math.Max(0, Caja.SelectionStart - (Original.Length - Nuevo.Length))
            Caja.Text = Nuevo
            Caja.SelectionStart = Math.Min(Posicion, Nuevo.Length)
        End If
    End Sub

    ''' <summary>
    ''' Keeps what a number may hold: digits, a leading minus and, with Decimales, the separators
    ''' (both "," and ".", so amounts written with thousands separators stay as they are).
    ''' </summary>
    Private Function FiltrarNumero(ByVal Texto As String, ByVal Decimales As Boolean) As String
        Dim Resultado As New System.Text.StringBuilder
        For Each c As Char In Texto
            If Char.IsDigit(c) OrElse (Decimales AndAlso (c = "."c OrElse c = ","c)) OrElse (c = "-"c AndAlso Resultado.Length = 0) Then
                Resultado.Append(c)
            End If
        Next
        Return Resultado.ToString
    End Function

    ''' <summary>Moves the focus to Control and selects the text of a text box.</summary>
    Public Sub SetFocus2(ByVal Control As Control)
        If Control Is Nothing Then Exit Sub
        Control.Focus()
        If TypeOf Control Is TextBoxBase Then CType(Control, TextBoxBase).SelectAll()
    End Sub

    ''' <summary>Gives the focus to Control (as SetFocus2).</summary>
    Public Sub PasaFoco(ByVal Control As Control)
        SetFocus2(Control)
    End Sub

    ''' <summary>Enter as Tab: moves the focus to the next control of the form in tab order.</summary>
    Public Sub SendEnter(ByVal Formulario As Control)
        Dim Contenedor As ContainerControl = TryCast(Formulario, ContainerControl)
        Dim Activo As Control = If(Contenedor Is Nothing, Nothing, Contenedor.ActiveControl)
        ' The innermost focused control, so nested containers move to their own next control.
        While TypeOf Activo Is ContainerControl AndAlso Not CType(Activo, ContainerControl).ActiveControl Is Nothing
            Activo = CType(Activo, ContainerControl).ActiveControl
        End While
        Formulario.SelectNextControl(IIf(Activo Is Nothing, Formulario, Activo), True, True, True, True)
    End Sub

    ''' <summary>Sets the autocomplete list of a text box to the first column of Datos.</summary>
    Public Sub GenerarAutoCompleteSourceTextBox(ByVal Caja As TextBox, ByVal Datos As Object)
        Dim Lista As New AutoCompleteStringCollection
        Dim Tabla As DataTable = Nothing
        If TypeOf Datos Is DataTable Then
            Tabla = Datos
        ElseIf TypeOf Datos Is DataSet AndAlso CType(Datos, DataSet).Tables.Count > 0 Then
            Tabla = CType(Datos, DataSet).Tables(0)
        ElseIf TypeOf Datos Is DataView Then
            Tabla = CType(Datos, DataView).ToTable
        End If
        If Not Tabla Is Nothing AndAlso Tabla.Columns.Count > 0 Then
            For Each Fila As DataRow In Tabla.Rows
                If Not IsDBNull(Fila(0)) Then Lista.Add(CStr(Fila(0)))
            Next
        ElseIf TypeOf Datos Is IEnumerable Then
            For Each Valor As Object In CType(Datos, IEnumerable)
                Lista.Add(CStr(Valor))
            Next
        End If
        Caja.AutoCompleteCustomSource = Lista
        Caja.AutoCompleteSource = AutoCompleteSource.CustomSource
        Caja.AutoCompleteMode = AutoCompleteMode.SuggestAppend
    End Sub

    ''' <summary>
    ''' Enables or disables the controls inside Contenedor (text boxes become read-only instead, so
    ''' their text can still be read and copied).
    ''' </summary>
    Public Sub HabilitarControlesForm(ByVal Contenedor As Control, ByVal Habilitar As Boolean)
        For Each c As Control In Contenedor.Controls
            If TypeOf c Is TextBoxBase Then
                CType(c, TextBoxBase).ReadOnly = Not Habilitar
            ElseIf TypeOf c Is Label OrElse TypeOf c Is ToolStrip Then
            ElseIf TypeOf c Is GroupBox OrElse TypeOf c Is Panel OrElse TypeOf c Is TabControl OrElse TypeOf c Is TabPage OrElse TypeOf c Is SplitContainer OrElse TypeOf c Is TableLayoutPanel Then
                HabilitarControlesForm(c, Habilitar)
            Else
                c.Enabled = Habilitar
            End If
        Next
    End Sub

    ''' <summary>Clears the controls inside Contenedor: text, checks, combo and grid contents.</summary>
    Public Sub InicializarControles(ByVal Contenedor As Control)
        For Each c As Control In Contenedor.Controls
            If TypeOf c Is TextBoxBase Then
                c.Text = ""
            ElseIf TypeOf c Is CheckBox Then
                CType(c, CheckBox).Checked = False
            ElseIf TypeOf c Is ComboBox Then
                Dim Combo As ComboBox = c
                If Combo.DropDownStyle = ComboBoxStyle.DropDownList OrElse Combo.Items.Count > 0 Then
                    Combo.SelectedIndex = -1
                End If
                If Combo.DropDownStyle <> ComboBoxStyle.DropDownList Then Combo.Text = ""
            ElseIf TypeOf c Is DataGridView Then
                If CType(c, DataGridView).DataSource Is Nothing Then CType(c, DataGridView).Rows.Clear()
            ElseIf TypeOf c Is ListView Then
                CType(c, ListView).Items.Clear()
            ElseIf c.HasChildren Then
                InicializarControles(c)
            End If
        Next
    End Sub

    ''' <summary>Shows or hides a tab page (a hidden page is taken out of the TabControl and kept).</summary>
    Public Sub MostrarOcultarTabPage(ByVal Pestañas As TabControl, ByVal Pagina As TabPage, ByVal Mostrar As Boolean)
        If Mostrar Then
            If Not Pestañas.TabPages.Contains(Pagina) Then
                Dim Indice As Integer = Math.Min(CInt(IIf(Pagina.Tag Is Nothing OrElse Not IsNumeric(Pagina.Tag), Pestañas.TabPages.Count, Pagina.Tag)), Pestañas.TabPages.Count)
                Pestañas.TabPages.Insert(Indice, Pagina)
            End If
        Else
            If Pestañas.TabPages.Contains(Pagina) Then
                ' The position is kept so the page comes back where it was.
                Pagina.Tag = Pestañas.TabPages.IndexOf(Pagina)
                Pestañas.TabPages.Remove(Pagina)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Sorts a ListView by the clicked column: a new column sorts ascending, the same column again
    ''' reverses the order.
    ''' </summary>
    Public Sub OrdenarListView(ByVal Columna As Integer, ByVal Lista As ListView, ByVal Ordenador As ListViewColumnSorter)
        If Columna = Ordenador.SortColumn Then
            Ordenador.Order = IIf(Ordenador.Order = Windows.Forms.SortOrder.Ascending, Windows.Forms.SortOrder.Descending, Windows.Forms.SortOrder.Ascending)
        Else
            Ordenador.SortColumn = Columna
            Ordenador.Order = Windows.Forms.SortOrder.Ascending
        End If
        If Not Lista.ListViewItemSorter Is Ordenador Then Lista.ListViewItemSorter = Ordenador
        Lista.Sort()
    End Sub

    ''' <summary>
    ''' Fills a ListView from the rows of Datos (DataSet: its first table): the old items go, then one
    ''' item per row with the columns from PrimeraColumna on, in order (dates as dd/MM/yyyy).
    ''' AjustarColumnas sizes the list's columns to their contents.
    ''' </summary>
    Public Sub ListaData(ByVal Datos As Object, ByVal Lista As ListView, Optional ByVal PrimeraColumna As Object = 0, Optional ByVal AjustarColumnas As Boolean = False)
        ' Calls of the form ListaData(datos, lista, False) pass the sizing flag in third place.
        If TypeOf PrimeraColumna Is Boolean Then
            AjustarColumnas = PrimeraColumna
            PrimeraColumna = 0
        End If
        Dim Tabla As DataTable = Nothing
        If TypeOf Datos Is DataSet Then
            If CType(Datos, DataSet).Tables.Count > 0 Then Tabla = CType(Datos, DataSet).Tables(0)
        ElseIf TypeOf Datos Is DataView Then
            Tabla = CType(Datos, DataView).ToTable
        Else
            Tabla = Datos
        End If
        Lista.BeginUpdate()
        Lista.Items.Clear()
        If Not Tabla Is Nothing Then
            Dim Primera As Integer = CInt(PrimeraColumna)
            For Each Fila As DataRow In Tabla.Rows
                If Fila.RowState = DataRowState.Deleted Then Continue For
                Dim Item As New ListViewItem(CStr(ExtraeCampo(Fila(Primera), "", "dd/MM/yyyy")))
                For c As Integer = Primera + 1 To Tabla.Columns.Count - 1
                    Item.SubItems.Add(CStr(ExtraeCampo(Fila(c), "", "dd/MM/yyyy")))
                Next
                Lista.Items.Add(Item)
            Next
        End If
        If AjustarColumnas AndAlso Lista.Columns.Count > 0 Then Lista.AutoResizeColumns(ColumnHeaderAutoResizeStyle.ColumnContent)
        Lista.EndUpdate()
    End Sub

    ''' <summary>
    ''' Fills a grid from a table: one grid row per table row in the same order, each column showing
    ''' the field its Tag (or DataPropertyName, or Name) names; ColumnaColor names the field holding
    ''' the row colour (an ARGB integer). The row whose ColumnaClave cell matched the current row
    ''' stays selected and the grid keeps its scroll position. The last two arguments some windows pass
    ''' change nothing.
    ''' </summary>
    Public Sub ActualizarDatosTabla(ByVal Datos As Object, ByVal Rejilla As DataGridView, Optional ByVal ColumnaColor As String = "", Optional ByVal ColumnaClave As Integer = -1, Optional ByVal Reservado1 As Object = Nothing, Optional ByVal Reservado2 As Object = Nothing)
        Dim Tabla As DataTable
        If TypeOf Datos Is DataView Then
            Tabla = CType(Datos, DataView).ToTable
        ElseIf TypeOf Datos Is DataSet Then
            Tabla = CType(Datos, DataSet).Tables(0)
        Else
            Tabla = Datos
        End If

        Dim ClaveActual As Object = Nothing
        Dim PrimeraFila As Integer = -1
        If ColumnaClave >= 0 AndAlso ColumnaClave < Rejilla.Columns.Count AndAlso Not Rejilla.CurrentRow Is Nothing Then
            ClaveActual = Rejilla.CurrentRow.Cells(ColumnaClave).Value
        End If
        If Rejilla.RowCount > 0 Then PrimeraFila = Rejilla.FirstDisplayedScrollingRowIndex

        Dim Campos(Rejilla.Columns.Count - 1) As String
        For Each Col As DataGridViewColumn In Rejilla.Columns
            Dim Campo As String = ""
            If Not Col.Tag Is Nothing AndAlso Tabla.Columns.Contains(CStr(Col.Tag)) Then
                Campo = CStr(Col.Tag)
            ElseIf Col.DataPropertyName <> "" AndAlso Tabla.Columns.Contains(Col.DataPropertyName) Then
                Campo = Col.DataPropertyName
            ElseIf Tabla.Columns.Contains(Col.Name) Then
                Campo = Col.Name
            ElseIf Col.Name.Length > 1 AndAlso Tabla.Columns.Contains(Col.Name.Substring(1)) Then
                ' Columns named cNombre show the field Nombre.
                Campo = Col.Name.Substring(1)
            End If
            Campos(Col.Index) = Campo
        Next

        ' Cells no field fills (a selection check box...) keep what the user set in the row that
        ' shows the same data: windows refresh their grids on a timer while the user ticks rows.
        Dim Previos As New Dictionary(Of String, Object())
        For Each r As DataGridViewRow In Rejilla.Rows
            If r.IsNewRow Then Continue For
            Dim Celdas = r.Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value).ToArray()
            Previos(DatosFilaRejilla(Celdas, Campos)) = Celdas
        Next
        Rejilla.SuspendLayout()
        Rejilla.Rows.Clear()
        Dim HayColor As Boolean = ColumnaColor <> "" AndAlso Tabla.Columns.Contains(ColumnaColor)
        Dim FilaSeleccionar As Integer = -1
        For Each Fila As DataRow In Tabla.Rows
            If Fila.RowState = DataRowState.Deleted Then Continue For
            Dim Valores(Rejilla.Columns.Count - 1) As Object
            For i As Integer = 0 To Campos.Length - 1
                If Campos(i) <> "" Then Valores(i) = IIf(IsDBNull(Fila(Campos(i))), Nothing, Fila(Campos(i)))
                ' A date goes in as its text (with the time when it has one): the windows compare date cells with "" and CDate them.
                If TypeOf Valores(i) Is Date Then Valores(i) = CStr(Valores(i))
            Next
            Dim Previo As Object() = Nothing
            If Previos.TryGetValue(DatosFilaRejilla(Valores, Campos), Previo) Then
                For i As Integer = 0 To Campos.Length - 1
                    If Campos(i) = "" Then Valores(i) = Previo(i)
                Next
            End If
            Dim n As Integer = Rejilla.Rows.Add(Valores)
            If HayColor AndAlso Not IsDBNull(Fila(ColumnaColor)) Then
                Rejilla.Rows(n).DefaultCellStyle.BackColor = Color.FromArgb(CInt(Fila(ColumnaColor)))
            End If
            If Not ClaveActual Is Nothing AndAlso FilaSeleccionar < 0 AndAlso Object.Equals(Rejilla.Rows(n).Cells(ColumnaClave).Value, ClaveActual) Then FilaSeleccionar = n
        Next
        Rejilla.ResumeLayout()

        Try
            If FilaSeleccionar >= 0 Then
                Rejilla.CurrentCell = Rejilla.Rows(FilaSeleccionar).Cells(ColumnaClave)
            End If
            If PrimeraFila >= 0 AndAlso PrimeraFila < Rejilla.RowCount Then Rejilla.FirstDisplayedScrollingRowIndex = PrimeraFila
        Catch ex As Exception
            ' A hidden key column or an invisible grid cannot take the current cell.
        End Try
    End Sub

    ''' <summary>The data a grid row shows (the cells of its fields) as one text, to know the row again.</summary>
    Private Function DatosFilaRejilla(ByVal Valores As IList, ByVal Campos() As String) As String
        Dim Texto As New System.Text.StringBuilder
        For i As Integer = 0 To Campos.Length - 1
            If Campos(i) <> "" Then Texto.Append(Convert.ToString(Valores(i))).Append(ChrW(1))
        Next
        Return Texto.ToString
    End Function

    ''' <summary>
    ''' Fills a ListView from a table: one item per row in the same order, each column showing the
    ''' field its header's Tag names (dates as dd/MM/yyyy); ColumnaColor names the field holding the
    ''' row colour (an ARGB integer). The item whose ColumnaClave text matched the selected item is
    ''' selected again.
    ''' </summary>
    Public Sub ActualizarDatosTabla(ByVal Datos As Object, ByVal Lista As ListView, ByVal ColumnaColor As String, Optional ByVal ColumnaClave As Integer = -1, Optional ByVal Reservado1 As Object = Nothing, Optional ByVal Reservado2 As Object = Nothing)
        Dim Tabla As DataTable
        If TypeOf Datos Is DataView Then
            Tabla = CType(Datos, DataView).ToTable
        ElseIf TypeOf Datos Is DataSet Then
            Tabla = CType(Datos, DataSet).Tables(0)
        Else
            Tabla = Datos
        End If
        Dim ClaveActual As String = Nothing
        If Lista.SelectedItems.Count > 0 AndAlso ColumnaClave >= 0 AndAlso ColumnaClave < Lista.SelectedItems(0).SubItems.Count Then
            ClaveActual = Lista.SelectedItems(0).SubItems(ColumnaClave).Text
        End If
        Dim HayColor As Boolean = ColumnaColor <> "" AndAlso Tabla.Columns.Contains(ColumnaColor)
        Lista.BeginUpdate()
        Lista.Items.Clear()
        For Each Fila As DataRow In Tabla.Rows
            If Fila.RowState = DataRowState.Deleted Then Continue For
            Dim Item As ListViewItem = Nothing
            For Each Columna As ColumnHeader In Lista.Columns
                Dim Campo As String = IIf(Columna.Tag Is Nothing, "", CStr(Columna.Tag))
                Dim Texto As String = ""
                If Campo <> "" AndAlso Tabla.Columns.Contains(Campo) Then Texto = CStr(ExtraeCampo(Fila(Campo), "", "dd/MM/yyyy"))
                If Item Is Nothing Then
                    Item = New ListViewItem(Texto)
                Else
                    Item.SubItems.Add(Texto)
                End If
            Next
            If Item Is Nothing Then Continue For
            If HayColor AndAlso Not IsDBNull(Fila(ColumnaColor)) Then Item.BackColor = Color.FromArgb(CInt(Fila(ColumnaColor)))
            Lista.Items.Add(Item)
            If Not ClaveActual Is Nothing AndAlso ColumnaClave < Item.SubItems.Count AndAlso Item.SubItems(ColumnaClave).Text = ClaveActual Then
                Item.Selected = True
                Item.EnsureVisible()
                ClaveActual = Nothing
            End If
        Next
        Lista.EndUpdate()
    End Sub

    ''' <summary>
    ''' Under Mono the first edit of a grid's new row ends before the typed value reaches the cell.
    ''' Then this queues the CellEndEdit handler to run again once the value is there (sender Nothing
    ''' marks that second run) and returns True, so the handler leaves the first run at once.
    ''' The edited cell already holds what was typed (a copy of it shows it). With nothing typed
    ''' (the new row opened with F2 or a double click), Mono would still make that row a real, empty
    ''' one: moving to the row above keeps it the new row, and there is nothing to run again.
    ''' </summary>
    Public Function RepetirFinEdicionFilaNueva(ByVal sender As Object, ByVal Rejilla As DataGridView, ByVal e As DataGridViewCellEventArgs, ByVal Manejador As Action(Of Object, DataGridViewCellEventArgs)) As Boolean
        If sender Is Nothing OrElse Not Rejilla.Rows(e.RowIndex).IsNewRow OrElse Rejilla.Item(e.ColumnIndex, e.RowIndex).Value IsNot Nothing Then Return False
        If e.RowIndex > 0 AndAlso CStr(ExtraeCampo(CType(Rejilla.CurrentCell.Clone(), DataGridViewCell).Value, "")) = "" Then
            Rejilla.CurrentCell = Rejilla.Item(e.ColumnIndex, e.RowIndex - 1)
            Return True
        End If
        Rejilla.BeginInvoke(Manejador, Nothing, e)
        Return True
    End Function

    ''' <summary>
    ''' Saves a grid as shown (visible columns in display order, their headers first) to a file the
    ''' user chooses, one line per row with tab-separated cells, which Excel opens as a sheet.
    ''' </summary>
    Public Sub ExportarExcel(ByVal Rejilla As DataGridView)
        Using Dialogo As New SaveFileDialog
            Dialogo.Filter = "Libro de Excel (*.xls)|*.xls|Texto separado por tabulaciones (*.txt)|*.txt"
            Dialogo.FileName = "Listado.xls"
            If Dialogo.ShowDialog() <> DialogResult.OK Then Exit Sub
            Dim Columnas = Rejilla.Columns.Cast(Of DataGridViewColumn)().Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            Using Escritor As New StreamWriter(Dialogo.FileName, False, System.Text.Encoding.Default)
                Escritor.WriteLine(String.Join(vbTab, Columnas.Select(Function(c) c.HeaderText)))
                For Each Fila As DataGridViewRow In Rejilla.Rows
                    If Fila.IsNewRow OrElse Not Fila.Visible Then Continue For
                    Escritor.WriteLine(String.Join(vbTab, Columnas.Select(Function(c) CStr(ExtraeCampo(Fila.Cells(c.Index).FormattedValue, "")).Replace(vbTab, " ").Replace(vbCrLf, " "))))
                Next
            End Using
        End Using
    End Sub

    ''' <summary>Fills a combo with the first column of a query on the company database.</summary>
    Public Sub ComboSQL(ByVal SQL As String, ByVal Combo As ComboBox)
        Dim Tabla As New DataTable
        ConsultaSQL(SQL, Tabla, -1)
        Combo.Items.Clear()
        For Each Fila As DataRow In Tabla.Rows
            Combo.Items.Add(CStr(ExtraeCampo(Fila(0), "")))
        Next
    End Sub

    ''' <summary>
    ''' Type-ahead in a combo from KeyPress: completes the text with the first item that starts
    ''' with what was typed. Returns True when the key was handled here.
    ''' </summary>
    Public Function RellenaCombo(ByVal Combo As ComboBox, ByVal CodigoTecla As Integer) As Boolean
        If CodigoTecla = 8 OrElse CodigoTecla = 13 OrElse CodigoTecla = 27 Then Return False
        Dim Escrito As String = Left(Combo.Text, Combo.SelectionStart) & Chr(CodigoTecla)
        Dim Indice As Integer = Combo.FindString(Escrito)
        If Indice < 0 Then Return False
        Combo.SelectedIndex = Indice
        Combo.SelectionStart = Escrito.Length
        Combo.SelectionLength = Combo.Text.Length - Escrito.Length
        Return True
    End Function

    ''' <summary>Restarts a timer, so its tick comes one interval after the last call.</summary>
    Public Sub IniciaTimer(ByVal Temporizador As System.Windows.Forms.Timer)
        Temporizador.Stop()
        Temporizador.Start()
    End Sub

    ''' <summary>The program's look for a dialog: white background and the program's font.</summary>
    Public Sub CambiarEstilo(ByVal Formulario As Form)
        Formulario.BackColor = Color.White
        Formulario.Font = New Font("Verdana", 8.25!, FontStyle.Regular, GraphicsUnit.Point)
    End Sub

    ''' <summary>File extension (with the dot) of a report export format.</summary>
    Public Function FormatoExportacion(ByVal Tipo As CrystalDecisions.Shared.ExportFormatType) As String
        Select Case Tipo
            Case CrystalDecisions.Shared.ExportFormatType.PortableDocFormat : Return ".pdf"
            Case CrystalDecisions.Shared.ExportFormatType.Excel, CrystalDecisions.Shared.ExportFormatType.ExcelRecord : Return ".xls"
            Case CrystalDecisions.Shared.ExportFormatType.ExcelWorkbook : Return ".xlsx"
            Case CrystalDecisions.Shared.ExportFormatType.WordForWindows : Return ".doc"
            Case CrystalDecisions.Shared.ExportFormatType.RichText, CrystalDecisions.Shared.ExportFormatType.EditableRTF : Return ".rtf"
            Case CrystalDecisions.Shared.ExportFormatType.HTML32, CrystalDecisions.Shared.ExportFormatType.HTML40 : Return ".htm"
            Case CrystalDecisions.Shared.ExportFormatType.Text, CrystalDecisions.Shared.ExportFormatType.TabSeperatedText : Return ".txt"
            Case CrystalDecisions.Shared.ExportFormatType.CharacterSeparatedValues : Return ".csv"
            Case CrystalDecisions.Shared.ExportFormatType.Xml : Return ".xml"
            Case CrystalDecisions.Shared.ExportFormatType.CrystalReport : Return ".rpt"
        End Select
        Return ""
    End Function
#End Region

#Region "Imágenes"
    ''' <summary>Image stored as bytes in the database.</summary>
    Public Function CargarImagenDesdeArray(ByVal Bytes As Object) As Image
        If Bytes Is Nothing OrElse IsDBNull(Bytes) Then Return Nothing
        Dim ms As New MemoryStream(CType(Bytes, Byte()))
        ' GDI+ needs the stream for as long as the image lives, so it is not closed.
        Return Image.FromStream(ms)
    End Function

    ''' <summary>Bytes (PNG) of a 1x1 white image, for reports and labels without a picture.</summary>
    Public Function ImagenEnBlanco() As Byte()
        Using Bmp As New Bitmap(1, 1)
            Bmp.SetPixel(0, 0, Color.White)
            Using ms As New MemoryStream
                Bmp.Save(ms, Imaging.ImageFormat.Png)
                Return ms.ToArray
            End Using
        End Using
    End Function

    ''' <summary>
    ''' The image scaled to fit Ancho x Alto keeping its proportions, centred on a white canvas of
    ''' exactly Ancho x Alto.
    ''' </summary>
    Public Function AdaptarTamañoImagenFijo(ByVal Imagen As Image, ByVal Ancho As Integer, ByVal Alto As Integer) As Image
        Dim Lienzo As New Bitmap(Ancho, Alto)
        Dim Escala As Double = Math.Min(Ancho / Imagen.Width, Alto / Imagen.Height)
        Dim w As Integer = CInt(Imagen.Width * Escala)
        Dim h As Integer = CInt(Imagen.Height * Escala)
        Using g As Graphics = Graphics.FromImage(Lienzo)
            g.Clear(Color.White)
            g.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            g.DrawImage(Imagen, (Ancho - w) \ 2, (Alto - h) \ 2, w, h)
        End Using
        Return Lienzo
    End Function

    ''' <summary>Bytes (PNG) of the image fitted to Ancho x Alto, as the reports take it.</summary>
    Public Function AdaptarImagenImpresion(ByVal Imagen As Image, ByVal Ancho As Integer, ByVal Alto As Integer) As Byte()
        Using Adaptada As Image = AdaptarTamañoImagenFijo(Imagen, Ancho, Alto)
            Using ms As New MemoryStream
                Adaptada.Save(ms, Imaging.ImageFormat.Png)
                Return ms.ToArray
            End Using
        End Using
    End Function

    ''' <summary>Saves the image to Ruta in the given format, creating the folder and replacing the file.</summary>
    Public Sub GuardarImagenArchivo(ByVal Imagen As Image, ByVal Ruta As String, ByVal Formato As Imaging.ImageFormat)
        Dim Carpeta As String = Path.GetDirectoryName(Ruta)
        If Carpeta <> "" AndAlso Not Directory.Exists(Carpeta) Then Directory.CreateDirectory(Carpeta)
        If File.Exists(Ruta) Then File.Delete(Ruta)
        Using Copia As New Bitmap(Imagen)
            Copia.Save(Ruta, Formato)
        End Using
    End Sub
#End Region

#Region "Operarios y permisos"
    ''' <summary>
    ''' Checks an operator's name (or number) and password against Operarios in the main database.
    ''' On success the operator becomes the current one and its permissions are loaded.
    ''' </summary>
    Public Function Validar(ByVal Usuario As String, ByVal Contraseña As String, Optional ByVal NOperario As String = "") As Boolean
        Dim Tabla As New DataTable
        Dim Conex As SqlConnection = NuevaConexionPrincipal()
        Try
            Conex.Open()
            Using Comando As New SqlCommand("SELECT * FROM Operarios WHERE (Nombre=@Usuario OR CAST(NOperario AS varchar(50))=@Usuario) AND ISNULL(PassWord,'')=@Contraseña", Conex)
                Comando.Parameters.AddWithValue("@Usuario", Usuario)
                Comando.Parameters.AddWithValue("@Contraseña", IIf(Contraseña Is Nothing, "", Contraseña))
                Using Adaptador As New SqlDataAdapter(Comando)
                    Adaptador.Fill(Tabla)
                End Using
            End Using
        Catch ex As Exception
            MsgBox("No se han podido comprobar los datos del operario:" & vbCrLf & ex.Message, MsgBoxStyle.Critical)
            Return False
        Finally
            Conex.Dispose()
        End Try
        Dim Fila As DataRow = Nothing
        For Each f As DataRow In Tabla.Rows
            If NOperario = "" OrElse CStr(f("NOperario")) = NOperario Then
                Fila = f
                Exit For
            End If
        Next
        If Fila Is Nothing Then Return False

        NOperarioActual = CStr(Fila("NOperario"))
        OperarioActual = CStr(ExtraeCampo(Fila("Nombre"), ""))
        If Tabla.Columns.Contains("NRepresentante") Then NRepresentanteActual = CStr(ExtraeCampo(Fila("NRepresentante"), ""))
        GenerarDatasetPermisos()
        Return True
    End Function

    ''' <summary>
    ''' Loads DatosPermisos and DatosSubpermisos for the current operator: every permission of the
    ''' application, with Valor True when one of the operator's groups grants it. Groups keep their
    ''' permission IDs as "3#12#".
    ''' </summary>
    Public Sub GenerarDatasetPermisos()
        Dim Permisos As New DataTable("Permisos")
        Permisos.Columns.Add("ID", GetType(Integer))
        Permisos.Columns.Add("Nombre", GetType(String))
        Permisos.Columns.Add("Valor", GetType(Boolean))
        Dim Subpermisos As New DataTable("Subpermisos")
        Subpermisos.Columns.Add("ID", GetType(Integer))
        Subpermisos.Columns.Add("IDPermiso", GetType(Integer))
        Subpermisos.Columns.Add("Permiso", GetType(String))
        Subpermisos.Columns.Add("Nombre", GetType(String))
        Subpermisos.Columns.Add("Valor", GetType(Boolean))

        Dim Concedidos As New List(Of String)
        Dim SubConcedidos As New List(Of String)
        Dim Grupos As New DataTable
        Dim Aplicacion_ As New DataTable
        Dim Subs As New DataTable
        Dim Conex As SqlConnection = NuevaConexionPrincipal()
        Try
            Conex.Open()
            Using Comando As New SqlCommand("SELECT GruposPermisos.Permisos, GruposPermisos.Subpermisos FROM GruposPermisos INNER JOIN UsuariosPermisos ON GruposPermisos.NGrupoPermisos = UsuariosPermisos.NGrupo WHERE UsuariosPermisos.NOperario=@NOperario", Conex)
                Comando.Parameters.AddWithValue("@NOperario", IIf(NOperarioActual Is Nothing, "", NOperarioActual))
                Using Adaptador As New SqlDataAdapter(Comando)
                    Adaptador.Fill(Grupos)
                End Using
            End Using
            Using Adaptador As New SqlDataAdapter("SELECT ID, Nombre FROM PermisosAplicacion ORDER BY ID", Conex)
                Adaptador.Fill(Aplicacion_)
            End Using
            Using Adaptador As New SqlDataAdapter("SELECT SubpermisosPermisos.ID, SubpermisosPermisos.IDPermiso, SubpermisosPermisos.Nombre, PermisosAplicacion.Nombre AS Permiso FROM SubpermisosPermisos INNER JOIN PermisosAplicacion ON SubpermisosPermisos.IDPermiso = PermisosAplicacion.ID", Conex)
                Adaptador.Fill(Subs)
            End Using
        Catch ex As Exception
        Finally
            Conex.Dispose()
        End Try

        For Each g As DataRow In Grupos.Rows
            Concedidos.AddRange(CStr(ExtraeCampo(g("Permisos"), "")).Split(New Char() {"#"c}, StringSplitOptions.RemoveEmptyEntries))
            If Grupos.Columns.Contains("Subpermisos") Then
                SubConcedidos.AddRange(CStr(ExtraeCampo(g("Subpermisos"), "")).Split(New Char() {"#"c}, StringSplitOptions.RemoveEmptyEntries))
            End If
        Next
        For Each p As DataRow In Aplicacion_.Rows
            Dim ID As String = CStr(p("ID")).Trim
            Permisos.Rows.Add(CInt(p("ID")), CStr(ExtraeCampo(p("Nombre"), "")), Concedidos.Contains(ID))
        Next
        For Each s As DataRow In Subs.Rows
            Dim ID As String = CStr(s("ID")).Trim
            Dim Padre As String = CStr(s("IDPermiso")).Trim
            Subpermisos.Rows.Add(CInt(s("ID")), CInt(s("IDPermiso")), CStr(ExtraeCampo(s("Permiso"), "")), CStr(ExtraeCampo(s("Nombre"), "")), Concedidos.Contains(Padre) AndAlso SubConcedidos.Contains(ID))
        Next
        DatosPermisos = Permisos
        DatosSubpermisos = Subpermisos
        ' The same permissions by number (Module1.MatrizPermisos: index = permission ID, 0 unused), the list
        ' dlgOperariosPermisos offers for the user groups.
        Dim Mayor As Integer = 0
        For Each f As DataRow In Permisos.Rows
            Mayor = Math.Max(Mayor, CInt(f("ID")))
        Next
        ReDim MatrizPermisos(Mayor)
        For Each f As DataRow In Permisos.Rows
            MatrizPermisos(CInt(f("ID"))).Nombre = CStr(f("Nombre"))
            MatrizPermisos(CInt(f("ID"))).Valor = CBool(f("Valor"))
        Next
    End Sub

    ''' <summary>
    ''' Whether the current operator holds the permission named Permiso (and, when given, its
    ''' sub-permission Subpermiso). Mensaje shows a notice when it does not.
    ''' </summary>
    Public Function ValidarPermiso(ByVal Permiso As String, Optional ByVal Subpermiso As String = "", Optional ByVal Mensaje As Boolean = True) As Boolean
        Dim Concedido As Boolean = False
        If DatosPermisos Is Nothing Then GenerarDatasetPermisos()
        If Subpermiso = "" Then
            For Each Fila As DataRow In DatosPermisos.Rows
                If UCase(CStr(Fila("Nombre"))) = UCase(Permiso) AndAlso CBool(Fila("Valor")) Then Concedido = True
            Next
        Else
            For Each Fila As DataRow In DatosSubpermisos.Rows
                If UCase(CStr(Fila("Permiso"))) = UCase(Permiso) AndAlso UCase(CStr(Fila("Nombre"))) = UCase(Subpermiso) AndAlso CBool(Fila("Valor")) Then Concedido = True
            Next
        End If
        If Not Concedido AndAlso Mensaje Then
            MsgBox("No tiene permiso para realizar esta operación.", MsgBoxStyle.Exclamation)
        End If
        Return Concedido
    End Function

    ''' <summary>
    ''' Daily licence check: the licence object must accept the product code; when it does not, the
    ''' program goes on as the demo version with its limits.
    ''' </summary>
    Public Function CompruebaValidezLicencia(ByVal Producto As String) As Boolean
        Dim Valida As Boolean = False
        Try
            Dim Licencia As New Controld.Office
            Valida = Licencia.BusAcPro(Producto)
        Catch ex As Exception
            Valida = False
        End Try
        If Not Valida Then versionDemo = True
        Return Valida
    End Function

    ''' <summary>
    ''' Empties the transaction log of the database BaseDatos and shrinks its files, so the log
    ''' does not grow without end on a workstation without backups. A server that refuses it
    ''' (rights, recovery model) is left as it is.
    ''' </summary>
    Public Sub BorraLog(ByVal BaseDatos As String)
        If BaseDatos Is Nothing OrElse BaseDatos = "" Then Exit Sub
        Dim Nombre As String = "[" & BaseDatos.Replace("]", "]]") & "]"
        Dim Conex As SqlConnection = NuevaConexionPrincipal()
        Try
            Conex.Open()
            For Each Orden As String In New String() {"BACKUP LOG " & Nombre & " WITH TRUNCATE_ONLY", "DBCC SHRINKDATABASE (" & Nombre & ")"}
                Try
                    Using Comando As New SqlCommand(Orden, Conex)
                        Comando.CommandTimeout = 120
                        Comando.ExecuteNonQuery()
                    End Using
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
        Finally
            Conex.Dispose()
        End Try
    End Sub
#End Region

#Region "Estado de los controles"
    ''' <summary>Saved layout of the windows' grids and lists (EstadoControles.xml beside the program).</summary>
    Private EstadoControles As DataTable

    Private ReadOnly Property RutaEstadoControles() As String
        Get
            Return Path.Combine(Application.StartupPath, "EstadoControles.xml")
        End Get
    End Property

    ''' <summary>Loads the saved layout of the controls (an empty one when there is none).</summary>
    Public Sub GenerarDatasetEstadoControles()
        EstadoControles = New DataTable("EstadoControles")
        EstadoControles.Columns.Add("Formulario", GetType(String))
        EstadoControles.Columns.Add("Control", GetType(String))
        EstadoControles.Columns.Add("Propiedad", GetType(String))
        EstadoControles.Columns.Add("Valor", GetType(String))
        Try
            If File.Exists(RutaEstadoControles) Then EstadoControles.ReadXml(RutaEstadoControles)
        Catch ex As Exception
            EstadoControles.Clear()
        End Try
    End Sub

    ''' <summary>Writes the layout of the controls to its file.</summary>
    Public Sub GuardarDatasetEstadoControles()
        If EstadoControles Is Nothing Then Exit Sub
        Try
            EstadoControles.WriteXml(RutaEstadoControles, XmlWriteMode.WriteSchema)
        Catch ex As Exception
        End Try
    End Sub

    Private Iterator Function ControlesConEstado(ByVal Padre As Control) As IEnumerable(Of Control)
        For Each c As Control In Padre.Controls
            If TypeOf c Is DataGridView OrElse TypeOf c Is ListView Then Yield c
            If c.HasChildren Then
                For Each h As Control In ControlesConEstado(c)
                    Yield h
                Next
            End If
        Next
    End Function

    ''' <summary>Records the column widths of the grids and lists of a window (Sufijo tells apart two uses of one window).</summary>
    Public Sub GuardarEstadoControlesForm(ByVal Formulario As Form, ByVal Sufijo As String)
        If EstadoControles Is Nothing Then GenerarDatasetEstadoControles()
        Dim Clave As String = Formulario.Name & Sufijo
        For Each c As Control In ControlesConEstado(Formulario)
            If TypeOf c Is DataGridView Then
                For Each Col As DataGridViewColumn In CType(c, DataGridView).Columns
                    GuardarValorEstado(Clave, c.Name & "." & Col.Name, "Width", CStr(Col.Width))
                Next
            Else
                For Each Col As ColumnHeader In CType(c, ListView).Columns
                    GuardarValorEstado(Clave, c.Name & "." & Col.Index, "Width", CStr(Col.Width))
                Next
            End If
        Next
    End Sub

    ''' <summary>Puts back the column widths recorded for a window.</summary>
    Public Sub CargarEstadoControlesForm(ByVal Formulario As Form, ByVal Sufijo As String)
        If EstadoControles Is Nothing Then GenerarDatasetEstadoControles()
        Dim Clave As String = Formulario.Name & Sufijo
        For Each c As Control In ControlesConEstado(Formulario)
            If TypeOf c Is DataGridView Then
                For Each Col As DataGridViewColumn In CType(c, DataGridView).Columns
                    Dim Valor As String = LeerValorEstado(Clave, c.Name & "." & Col.Name, "Width")
                    If IsNumeric(Valor) AndAlso CInt(Valor) > 0 Then Col.Width = CInt(Valor)
                Next
            Else
                For Each Col As ColumnHeader In CType(c, ListView).Columns
                    Dim Valor As String = LeerValorEstado(Clave, c.Name & "." & Col.Index, "Width")
                    If IsNumeric(Valor) AndAlso CInt(Valor) > 0 Then Col.Width = CInt(Valor)
                Next
            End If
        Next
    End Sub

    Private Function BuscarEstado(ByVal Formulario As String, ByVal Control As String, ByVal Propiedad As String) As DataRow
        For Each Fila As DataRow In EstadoControles.Rows
            If CStr(Fila("Formulario")) = Formulario AndAlso CStr(Fila("Control")) = Control AndAlso CStr(Fila("Propiedad")) = Propiedad Then Return Fila
        Next
        Return Nothing
    End Function

    Private Sub GuardarValorEstado(ByVal Formulario As String, ByVal Control As String, ByVal Propiedad As String, ByVal Valor As String)
        Dim Fila As DataRow = BuscarEstado(Formulario, Control, Propiedad)
        If Fila Is Nothing Then
            EstadoControles.Rows.Add(Formulario, Control, Propiedad, Valor)
        Else
            Fila("Valor") = Valor
        End If
    End Sub

    Private Function LeerValorEstado(ByVal Formulario As String, ByVal Control As String, ByVal Propiedad As String) As String
        Dim Fila As DataRow = BuscarEstado(Formulario, Control, Propiedad)
        If Fila Is Nothing Then Return ""
        Return CStr(ExtraeCampo(Fila("Valor"), ""))
    End Function
#End Region

#Region "Correo"
    ''' <summary>
    ''' Sends a document to the given addresses with the company's mail settings
    ''' (ConfiguracionCorreos) and, once sent, records it by running SQLHistorial (the history
    ''' insert the caller built). Returns False when there is no mail setting or the send fails.
    ''' </summary>
    Public Function EnvioCorreoConfirmacion(ByVal RutaAdjunto As String, ByVal Destinatarios As IEnumerable, ByVal Asunto As String, ByVal SQLHistorial As String) As Boolean
        Dim Configuracion As New DataTable
        ConsultaSQL("SELECT * FROM ConfiguracionCorreos", Configuracion, -1)
        If Configuracion.Rows.Count = 0 Then
            MsgBox("No se ha configurado el envío de correos electrónicos.", MsgBoxStyle.Information)
            Return False
        End If
        Dim Fila As DataRow = Configuracion.Rows(0)
        Dim Remitente As String = CStr(ExtraeCampo(Fila("Direccion"), ""))
        Try
            Using Mensaje As New System.Net.Mail.MailMessage()
                Mensaje.From = New System.Net.Mail.MailAddress(Remitente)
                For Each Destino As Object In Destinatarios
                    If CStr(ExtraeCampo(Destino, "")) <> "" Then Mensaje.To.Add(CStr(Destino))
                Next
                If Mensaje.To.Count = 0 Then Return False
                Mensaje.Subject = Asunto
                Mensaje.Body = CStr(ExtraeCampo(Fila("AsuntoPorDefecto"), ""))
                If File.Exists(RutaAdjunto) Then Mensaje.Attachments.Add(New System.Net.Mail.Attachment(RutaAdjunto))
                Dim Smtp As New System.Net.Mail.SmtpClient(CStr(ExtraeCampo(Fila("SMTP"), "")), CInt(TextoNumerico(ExtraeCampo(Fila("PuertoSMTP"), 25), 25)))
                Smtp.EnableSsl = CBool(ExtraeCampo(Fila("HabilitarSSL"), False))
                If CBool(ExtraeCampo(Fila("RequerirAutentificacion"), False)) Then
                    Smtp.Credentials = New System.Net.NetworkCredential(CStr(ExtraeCampo(Fila("Usuario"), "")), CStr(ExtraeCampo(Fila("Contraseña"), "")))
                End If
                Smtp.Send(Mensaje)
            End Using
        Catch ex As Exception
            MsgBox("No se ha podido enviar el correo: " & ex.Message, MsgBoxStyle.Exclamation)
            Return False
        End Try
        If SQLHistorial <> "" Then EjecutaSQL(SQLHistorial)
        Return True
    End Function
#End Region

#Region "Procesos de fondo"
    ''' <summary>
    ''' Starts the thread that checks the mailbox for orders sent by the terminals
    ''' (clsCorreoElectronico.ProcesoCorreo), when this workstation has it configured.
    ''' </summary>
    Public Sub IniciarRecepcionCorreos()
        Dim DatosLocales As New clsDatosLocales
        If DatosLocales.DatosLocales.ConfiguracionCorreoRecepcionPedido.Rows.Count = 0 Then Exit Sub
        If Not HiloRecepcionCorreos Is Nothing AndAlso HiloRecepcionCorreos.IsAlive Then Exit Sub
        Dim Correo As New clsCorreoElectronico
        HiloRecepcionCorreos = New Thread(AddressOf Correo.ProcesoCorreo)
        HiloRecepcionCorreos.IsBackground = True
        HiloRecepcionCorreosActivo = True
        HiloRecepcionCorreos.Start()
    End Sub

    ''' <summary>
    ''' Label printing runs from the queues of Aplicacion when a window sends them; no background
    ''' printing is configured for a workstation, so no thread is started.
    ''' </summary>
    Public Sub IniciarImpresionEtiquetas()
        HiloImpresionEtiquetas = Nothing
    End Sub

    ''' <summary>
    ''' Loads TerminalProduccion (production terminal and machine modes) from the local settings
    ''' written by dlgConfiguracionTerminalProduccion.
    ''' </summary>
    Public Sub CargarConfiguracionTerminalProduccion()
        Dim DL As New clsDatosLocales
        Dim Datos As dsDatosLocales = DL.DatosLocales
        With TerminalProduccion
            .NTerminal = 1
            If Datos.TerminalProduccion.Rows.Count > 0 Then
                Dim f As DataRow = Datos.TerminalProduccion.Rows(0)
                .NTerminal = ExtraeCampo(f("NTerminal"), 1)
                .ApagarEquipo = ExtraeCampo(f("ApagarSalir"), False)
                .PantallaCompleta = ExtraeCampo(f("PantallaCompleta"), False)
                .ControlarMaquinas = ExtraeCampo(f("ControlMaquinas"), False)
                .BloqueoAutomaticoProceso = ExtraeCampo(f("BloqueoAutomaticoProceso"), False)
                .SegundosBloqueoProceso = ExtraeCampo(f("SegundosBloqueo"), 0)
                .SalidaAutomaticaProceso = ExtraeCampo(f("SalidaAutomaticaProceso"), False)
                .SegundosSalidaProceso = ExtraeCampo(f("SegundosSalida"), 0)
                .SeleccionCantidadConsumirMP = ExtraeCampo(f("SeleccionCantidadConsumirMP"), False)
                .EspecificarProcesosVisualizar = ExtraeCampo(f("EspecificarProcesosVisualizar"), False)
            End If
            If Datos.LectorCodigoBarrasTerminalProduccion.Rows.Count > 0 Then
                Dim f As DataRow = Datos.LectorCodigoBarrasTerminalProduccion.Rows(0)
                .ActivarLector = ExtraeCampo(f("Activado"), False)
                .LectorPuertoSerie.Puerto = ExtraeCampo(f("Puerto"), "COM1")
                .LectorPuertoSerie.Velocidad = ExtraeCampo(f("Velocidad"), "9600")
                .LectorPuertoSerie.BitsDatos = ExtraeCampo(f("Datos"), "8")
                .LectorPuertoSerie.Paridad = ExtraeCampo(f("Paridad"), "Ninguno")
                .LectorPuertoSerie.Parada = ExtraeCampo(f("Parada"), "1")
            End If
            For Each f As DataRow In Datos.EtiquetadorasProduccion.Rows
                Dim Etiquetadora As String = CStr(ExtraeCampo(f("Etiquetadora"), ""))
                Select Case UCase(CStr(ExtraeCampo(f("TipoEtiqueta"), "")))
                    ' The label kinds offered by the terminal settings window.
                    Case "UNIDADES" : .EtiquetadoraUnidades = Etiquetadora
                    Case "ENVASADO1" : .EtiquetadoraEnvasado1 = Etiquetadora
                    Case "ENVASADO2" : .EtiquetadoraEnvasado2 = Etiquetadora
                    Case "ENVASADO3" : .EtiquetadoraEnvasado3 = Etiquetadora
                    Case "GENERAL" : .ImpresoraGeneral = Etiquetadora
                End Select
            Next
            Dim Dispositivos As New List(Of strDispositivos)
            For Each f As DataRow In Datos.EntradasDispositivos.Rows
                Dim d As New strDispositivos
                d.IP = CStr(ExtraeCampo(f("IP"), ""))
                d.Puerto = CInt(TextoNumerico(ExtraeCampo(f("Puerto"), "0"), 0))
                If Not Dispositivos.Exists(Function(x) x.IP = d.IP AndAlso x.Puerto = d.Puerto) Then Dispositivos.Add(d)
            Next
            .Dispositivos = Dispositivos.ToArray
            Dim Maquinas As New List(Of strVisualizacionMaquinas)
            For Each f As DataRow In Datos.VisualizacionMaquinas.Rows
                Dim m As New strVisualizacionMaquinas
                m.NMaquina = CStr(ExtraeCampo(f("NMaquina"), ""))
                Maquinas.Add(m)
            Next
            .VisualizacionMaquinas = Maquinas.ToArray
            Dim Procesos As New List(Of strVisualizacionProcesos)
            For Each f As DataRow In Datos.VisualizacionProcesos.Rows
                Dim p As New strVisualizacionProcesos
                p.NProceso = CStr(ExtraeCampo(f("NProceso"), ""))
                Procesos.Add(p)
            Next
            .VisualizacionProcesos = Procesos.ToArray
        End With
    End Sub

    ''' <summary>
    ''' MAQ mode: one communication thread per I/O module of the terminal's settings (clsComunicacionDispositivo.Com,
    ''' which finds its module by indice and each machine by its code from slot 1 on, slot 0 standing for "none"),
    ''' and one thread that turns the machines' readings into production units (clsValidacionUnidades.Com). The
    ''' threads never return; they run in the background until the program ends.
    ''' </summary>
    Public Sub IniciarComunicacionMaquinas()
        Dim Lista As DataTable = clsMaquina.ObtenerListado()
        ReDim TerminalProduccion.Maquinas(Lista.Rows.Count)
        TerminalProduccion.Maquinas(0) = New clsMaquina(0)
        For i As Integer = 0 To Lista.Rows.Count - 1
            TerminalProduccion.Maquinas(i + 1) = New clsMaquina(CInt(Lista.Rows(i)("Codigo")))
            TerminalProduccion.Maquinas(i + 1).Estado = clsMaquina.ObtenerEstadoMaquina(TerminalProduccion.Maquinas(i + 1).Codigo)
        Next
        If TerminalProduccion.Dispositivos IsNot Nothing Then
            For i As Integer = 0 To TerminalProduccion.Dispositivos.Length - 1
                TerminalProduccion.Dispositivos(i).Proceso = New clsComunicacionDispositivo
                TerminalProduccion.Dispositivos(i).Proceso.indice = i
                TerminalProduccion.Dispositivos(i).Hilo = New Threading.Thread(AddressOf TerminalProduccion.Dispositivos(i).Proceso.Com)
                TerminalProduccion.Dispositivos(i).Hilo.IsBackground = True
                TerminalProduccion.Dispositivos(i).Hilo.Start()
            Next
        End If
        Dim Validacion As New clsValidacionUnidades
        Dim HiloValidacion As New Threading.Thread(AddressOf Validacion.Com)
        HiloValidacion.IsBackground = True
        HiloValidacion.Start()
    End Sub
#End Region

    ''' <summary>
    ''' Looks a scanned barcode up among the articles' combinations (CodBarras, then CodBarras2,
    ''' exact match) and returns the article, its default sale measure, size and colour. False
    ''' when no article carries that code.
    ''' </summary>
    Public Function CompruebaCodigoBarras(ByVal Codigo As String, ByRef NArticulo As String, ByRef NMedida As String, ByRef Talla As String, ByRef Color As String) As Boolean
        Dim Datos As New clsDatosArticulo
        Datos.CargarDatosDesdeColumna(Codigo, clsDatosArticulo.ColumnasDatos.CodBarras, clsDatosArticulo.TiposBusquedas.Identica)
        If Datos.NArticulo = 0 Then Datos.CargarDatosDesdeColumna(Codigo, clsDatosArticulo.ColumnasDatos.CodBarras2, clsDatosArticulo.TiposBusquedas.Identica)
        If Datos.NArticulo = 0 Then Return False
        NArticulo = Datos.NArticulo.ToString
        NMedida = Datos.NMedidaVentaDefecto
        Talla = Datos.Talla
        Color = Datos.Color
        Return True
    End Function

End Module
