Imports System.Data.SqlClient
Imports GestionComercial

' The program's data functions (ConsultaSQL, EjecutaSQL, transactions) against the SQL Server stand-in.
Public Class DatosSQLTests
    Implements IDisposable
    ''' <summary>
    ''' Name of the scratch database that the constructor drops and creates again before every test,
    ''' so each test starts with an empty Articulos table.
    ''' </summary>
    Private Const Base As String = "PruebasDatos"
    ''' <summary>The connection the other tests use, given back when each test ends.</summary>
    Private ReadOnly CadenaAntes As String = ModuloComun.CadenaConexion

    ''' <summary>
    ''' xUnit calls Dispose after each test. CadenaConexion is shared module state, so without this
    ''' reset any code run later would keep pointing at the scratch database.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ModuloComun.CadenaConexion = CadenaAntes
    End Sub

    ''' <summary>
    ''' xUnit builds a new instance for each Fact, so this runs before every test. It works in a
    ''' fixed order: drop and recreate the database through a connection to master, point the
    ''' program at the new database, then create the table. The drop runs on master because SQL
    ''' Server refuses to drop a database that the issuing connection is using. These overloads take
    ''' an explicit connection and must return an empty string, which the asserts treat as success.
    ''' </summary>
    Public Sub New()
        Using Maestra As New SqlConnection(Cadena("master"))
            Assert.Equal("", ModuloComun.EjecutaSQL("IF EXISTS (SELECT name FROM sysdatabases WHERE name='" & Base & "') DROP DATABASE " & Base, Maestra))
            Assert.Equal("", ModuloComun.EjecutaSQL("CREATE DATABASE " & Base, Maestra))
        End Using
        ' This must be set before any test runs, because the overloads that take no connection,
        ' used by every test below, build their connection from CadenaConexion.
        ModuloComun.CadenaConexion = Cadena(Base)
        Assert.Equal("", ModuloComun.EjecutaSQL("CREATE TABLE Articulos ([Codigo] [int] IDENTITY(1,1) NOT NULL, [Nombre] [nvarchar](50) NULL, [Precio] [decimal](18, 2) NULL, [Alta] [datetime] NULL, [Baja] [bit] NULL)", New SqlConnection(Cadena(Base))))
    End Sub

    <Fact>
    Public Sub UnaFilaEscritaSeLeeConSusTipos()
        ' The overload that takes only the SQL returns the number of affected rows, here 1. The
        ' failing call in the error test returns -1. The date literal is plain text, so the
        ' server's date settings decide how it is read, and the later Alta check confirms the day
        ' and month land as written.
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO Articulos (Nombre, Precio, Alta, Baja) VALUES ('Camisa', 12.50, '14/12/2026', 0)"))
        Dim Tabla As New DataTable
        ' In this overload the third argument is -1. The transaction tests pass a SqlTransaction
        ' in the same position, so the read joins that transaction.
        ModuloComun.ConsultaSQL("SELECT * FROM Articulos WHERE Alta >= '01/12/2026'", Tabla, -1)
        Assert.Equal(1, Tabla.Rows.Count)
        Dim Fila = Tabla.Rows(0)
        ' Each SQL type maps to a .NET column type: int to Integer, decimal to Decimal, datetime
        ' to Date and bit to Boolean. Code that reads these columns can rely on those types.
        Assert.Equal(GetType(Integer), Tabla.Columns("Codigo").DataType)
        Assert.Equal(GetType(Decimal), Tabla.Columns("Precio").DataType)
        Assert.Equal(12.5D, CDec(Fila("Precio")))
        Assert.Equal(GetType(Date), Tabla.Columns("Alta").DataType)
        Assert.Equal(New Date(2026, 12, 14), CDate(Fila("Alta")))
        Assert.Equal(GetType(Boolean), Tabla.Columns("Baja").DataType)
        Assert.False(CBool(Fila("Baja")))
        Assert.Equal("Camisa", ModuloComun.ExtraeCampo(Fila("Nombre"), ""))
        ' MONTH is an int compared with text as SQL Server does (the 347's quarters: MONTH(Fecha) IN ('10','11','12')).
        Dim Trimestre As New DataTable
        ' The IN list holds strings while MONTH returns an int. SQL Server converts the strings to
        ' int by type precedence, so the single inserted row, whose month is 12, matches, and the
        ' Mes column stays Integer.
        ModuloComun.ConsultaSQL("SELECT MONTH(Alta) AS Mes FROM Articulos WHERE MONTH(Alta) IN ('10','11','12')", Trimestre, -1)
        Assert.Equal(1, Trimestre.Rows.Count)
        Assert.Equal(GetType(Integer), Trimestre.Columns("Mes").DataType)
    End Sub

    <Fact>
    Public Sub UnInsertConParametrosGuardaLosValoresYLosNulos()
        ' The name's apostrophe travels inside a parameter, so the SQL text needs no quoting. The
        ' second parameter carries no value, and the test checks that it is stored as NULL.
        Dim Parametros = {New SqlParameter("@Nombre", "O'Neill"), New SqlParameter("@Precio", Nothing)}
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO Articulos (Nombre, Precio) VALUES (@Nombre, @Precio)", False, Parametros))
        Dim Tabla As New DataTable
        ModuloComun.ConsultaSQL("SELECT Nombre, Precio FROM Articulos", Tabla, -1)
        Assert.Equal("O'Neill", Tabla.Rows(0)("Nombre"))
        Assert.True(IsDBNull(Tabla.Rows(0)("Precio")))
    End Sub

    <Fact>
    Public Sub UnaTransaccionDeshechaNoDejaNada()
        ' Both variables start as Nothing and are passed to IniciaTransaccion, which must fill
        ' them, because the test then uses them. The caller owns the pair afterwards and must
        ' commit or roll back, then close.
        Dim Con As SqlConnection = Nothing
        Dim Transaccion As SqlTransaction = Nothing
        ModuloComun.IniciaTransaccion(Con, Transaccion)
        Assert.Equal("", ModuloComun.EjecutaSQLTransaccion("INSERT INTO Articulos (Nombre) VALUES ('Pantalón')", Transaccion))
        Dim Dentro As New DataTable
        ' Reading through the same transaction shows the insert before it is committed, so the row
        ' count is 1 here.
        ModuloComun.ConsultaSQL("SELECT * FROM Articulos", Dentro, Transaccion)
        Assert.Equal(1, Dentro.Rows.Count)
        ' Rollback then Close. The read that follows uses a fresh connection and must find no
        ' rows, which proves nothing leaked past the transaction.
        Transaccion.Rollback()
        Con.Close()
        Dim Despues As New DataTable
        ModuloComun.ConsultaSQL("SELECT * FROM Articulos", Despues, -1)
        Assert.Equal(0, Despues.Rows.Count)
    End Sub

    <Fact>
    Public Sub UnaEscrituraDeOtraConexionNoEsperaALaTransaccionAbierta()
        ' As the TPV import does: its own transaction open, and the stock written through another connection meanwhile.
        Dim Con As SqlConnection = Nothing
        Dim Transaccion As SqlTransaction = Nothing
        ModuloComun.IniciaTransaccion(Con, Transaccion)
        Assert.Equal("", ModuloComun.EjecutaSQLTransaccion("INSERT INTO Articulos (Nombre) VALUES ('Ticket')", Transaccion))
        ' The timer checks that a write on a second connection is not held up by the open
        ' transaction's uncommitted row. If it were blocked until a timeout, the elapsed time
        ' would exceed 5 seconds.
        Dim Reloj = Stopwatch.StartNew()
        Assert.Equal(1, ModuloComun.EjecutaSQL("INSERT INTO Articulos (Nombre) VALUES ('Stock')"))
        Assert.True(Reloj.Elapsed.TotalSeconds < 5)
        Transaccion.Commit()
        Con.Close()
        Dim Despues As New DataTable
        ModuloComun.ConsultaSQL("SELECT * FROM Articulos", Despues, -1)
        ' After the commit both the transactional row and the other connection's row are visible.
        Assert.Equal(2, Despues.Rows.Count)
    End Sub

    <Fact>
    Public Sub UnErrorLlegaComoSqlException()
        Dim Tabla As New DataTable
        ' One failing query is tried in three error styles. ConsultaSQL with -1 throws the
        ' SqlException, and its message names the missing table. The overload with a ByRef string
        ' returns False and fills the string instead. EjecutaSQL returns -1.
        Dim ex = Assert.Throws(Of SqlException)(Sub() ModuloComun.ConsultaSQL("SELECT * FROM NoExiste", Tabla, -1))
        Assert.Contains("NoExiste", ex.Message)
        Dim Errores As String = ""
        Assert.False(ModuloComun.ConsultaSQL("SELECT * FROM NoExiste", Errores, Tabla))
        Assert.NotEqual("", Errores)
        Assert.Equal(-1, ModuloComun.EjecutaSQL("UPDATE NoExiste SET a=1"))
    End Sub
End Class
