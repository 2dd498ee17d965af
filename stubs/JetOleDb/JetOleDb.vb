' Stand-in for the Microsoft Jet 4.0 OLE DB provider as the import dialogs use it (dlgImportacionClientes,
' dlgImportacionProveedores, ...): it reads the dBASE tables (.dbf files) of the folder a connection string
' names with "Extended Properties=dBASE ...". Mono has no OLE DB (its System.Data.OleDb classes throw
' NotImplementedException), so these classes, compiled into the program, take the place of those the
' program names. Only the members the program calls: a connection, SELECT columns FROM table [ORDER BY
' columns] through an adapter, and the list of tables. Other sources (Excel, Access) are refused when the
' connection is made, as Mono refused them before.
Imports System.Globalization
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Global.System.Data.OleDb

    Friend NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables_Info As New Guid("c8b522e0-5cf3-11ce-ade5-00aa0044773d")
    End Class

    Friend Class OleDbConnection
        Implements IDisposable

        Private CadenaConexion As String = ""

        Public Sub New()
        End Sub

        Public Sub New(ByVal Cadena As String)
            CadenaConexion = Cadena
            If Carpeta() = "" Then Throw New NotSupportedException("Only dBASE tables can be read here (Extended Properties=dBASE ...): " & Cadena)
        End Sub

        ''' <summary>The folder of the tables: the Data Source of a dBASE connection string, else "".</summary>
        Private Function Carpeta() As String
            Dim Partes As New Common.DbConnectionStringBuilder
            Partes.ConnectionString = CadenaConexion
            Dim Ruta As Object = Nothing, Propiedades As Object = Nothing
            If Not Partes.TryGetValue("Extended Properties", Propiedades) OrElse
               Not CStr(Propiedades).Trim().StartsWith("dBASE", StringComparison.OrdinalIgnoreCase) Then Return ""
            If Not Partes.TryGetValue("Data Source", Ruta) Then Return ""
            Return CStr(Ruta).Trim().Trim("'"c).Trim()
        End Function

        Public Sub Open()
            If Not Directory.Exists(Carpeta()) Then Throw New DirectoryNotFoundException("'" & Carpeta() & "' is not a valid path.")
        End Sub

        Public Sub Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        ''' <summary>The tables of the folder (one a .dbf file), in the column TABLE_NAME.</summary>
        Public Function GetOleDbSchemaTable(ByVal Esquema As Guid, ByVal Restricciones As Object()) As DataTable
            Dim Tablas As New DataTable("Tables")
            Tablas.Columns.Add("TABLE_NAME", GetType(String))
            For Each Fichero In Directory.GetFiles(Carpeta())
                If Path.GetExtension(Fichero).Equals(".dbf", StringComparison.OrdinalIgnoreCase) Then Tablas.Rows.Add(Path.GetFileNameWithoutExtension(Fichero))
            Next
            Return Tablas
        End Function

        ''' <summary>Runs SELECT columns|* FROM table [ORDER BY columns] on the table's .dbf file.</summary>
        Friend Function Consultar(ByVal Consulta As String) As DataTable
            Dim m = Regex.Match(Consulta, "^\s*SELECT\s+(?<c>.+?)\s+FROM\s+\[?(?<t>[^\]\s]+)\]?(\s+ORDER\s+BY\s+(?<o>.+?))?\s*$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If Not m.Success Then Throw New InvalidOperationException("Syntax error in query: " & Consulta)
            Dim Tabla = LeerTabla(m.Groups("t").Value)
            Dim Vista As New DataView(Tabla)
            If m.Groups("o").Success Then Vista.Sort = m.Groups("o").Value
            If m.Groups("c").Value.Trim() = "*" Then Return Vista.ToTable()
            Dim Columnas = m.Groups("c").Value.Split(","c).Select(Function(c) c.Trim().Trim("["c, "]"c)).ToArray()
            For Each c In Columnas
                If Not Tabla.Columns.Contains(c) Then Throw New InvalidOperationException("No value given for one or more required parameters: " & c)
            Next
            Return Vista.ToTable(Tabla.TableName, False, Columnas)
        End Function

        ''' <summary>
        ''' A dBASE table: a 32-byte header (record count at 4, header length at 8, record length at 10), one
        ''' 32-byte descriptor a field up to the byte 13 (name, type at 11, length at 16, decimals at 17), then
        ''' the records, each a deletion mark ("*" deleted) and its fields as text, in the DOS code page (850),
        ''' which is how the provider hands them on (dlgImportacionClientes.ConvCadena undoes it).
        ''' </summary>
        Private Function LeerTabla(ByVal Nombre As String) As DataTable
            Dim Fichero = Directory.GetFiles(Carpeta()).FirstOrDefault(Function(f) Path.GetFileName(f).Equals(Nombre & ".dbf", StringComparison.OrdinalIgnoreCase))
            If Fichero Is Nothing Then Throw New InvalidOperationException("The Microsoft Jet database engine could not find the object '" & Nombre & "'.")
            Dim b = File.ReadAllBytes(Fichero)
            Dim Texto = Encoding.GetEncoding(850)
            Dim Registros = BitConverter.ToInt32(b, 4), LargoCabecera As Integer = BitConverter.ToUInt16(b, 8), LargoRegistro As Integer = BitConverter.ToUInt16(b, 10)
            Dim Tabla As New DataTable(Nombre)
            Dim Tipos As New List(Of Char), Largos As New List(Of Integer)
            Dim p = 32
            While p < LargoCabecera AndAlso b(p) <> 13
                Dim Tipo = Char.ToUpperInvariant(ChrW(b(p + 11)))
                Dim Columna = Tabla.Columns.Add(Encoding.ASCII.GetString(b, p, 11).Split(ChrW(0))(0).Trim())
                Select Case Tipo
                    Case "N"c, "F"c : Columna.DataType = GetType(Double)
                    Case "D"c : Columna.DataType = GetType(Date)
                    Case "L"c : Columna.DataType = GetType(Boolean)
                End Select
                Tipos.Add(Tipo) : Largos.Add(b(p + 16))
                p += 32
            End While
            For r = 0 To Registros - 1
                Dim Inicio = LargoCabecera + r * LargoRegistro
                If Inicio + LargoRegistro > b.Length Then Exit For
                If b(Inicio) = AscW("*"c) Then Continue For
                Dim Fila = Tabla.NewRow()
                p = Inicio + 1
                For i = 0 To Tipos.Count - 1
                    Dim Valor = Texto.GetString(b, p, Largos(i)).TrimEnd(" "c, ChrW(0))
                    p += Largos(i)
                    If Valor.Trim() = "" Then Fila(i) = DBNull.Value : Continue For
                    Select Case Tipos(i)
                        Case "N"c, "F"c : Fila(i) = Double.Parse(Valor.Trim(), CultureInfo.InvariantCulture)
                        Case "D"c : Fila(i) = Date.ParseExact(Valor.Trim(), "yyyyMMdd", CultureInfo.InvariantCulture)
                        Case "L"c : If "TtYySs".Contains(Valor.Trim()(0)) Then Fila(i) = True Else If "FfNn".Contains(Valor.Trim()(0)) Then Fila(i) = False Else Fila(i) = DBNull.Value
                        Case Else : Fila(i) = Valor
                    End Select
                Next
                Tabla.Rows.Add(Fila)
            Next
            Return Tabla
        End Function
    End Class

    Friend Class OleDbDataAdapter
        Inherits Common.DataAdapter

        Private ReadOnly Consulta As String
        Private ReadOnly Conexion As OleDbConnection

        Public Sub New(ByVal Consulta As String, ByVal Conexion As OleDbConnection)
            Me.Consulta = Consulta
            Me.Conexion = Conexion
        End Sub

        ''' <summary>Fills the table "Table" of the DataSet (or the one TableMappings names for it).</summary>
        Public Overrides Function Fill(ByVal Datos As DataSet) As Integer
            Using Lector = Conexion.Consultar(Consulta).CreateDataReader()
                Return Fill(Datos, "Table", Lector, 0, 0)
            End Using
        End Function
    End Class

    ''' <summary>The import dialogs make one beside each adapter and never ask it for commands.</summary>
    Friend Class OleDbCommandBuilder
        Public Sub New(ByVal Adaptador As OleDbDataAdapter)
        End Sub
    End Class

End Namespace
