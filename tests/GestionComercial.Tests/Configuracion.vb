' The program keeps its connection and state in module variables, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The SQL Server stand-in that build.sh starts for the tests (port in GC_TEST_SQL_PORT).</summary>
Public Module ServidorPruebas
    Public ReadOnly Property Servidor As String
        Get
            Return "127.0.0.1," & If(Environment.GetEnvironmentVariable("GC_TEST_SQL_PORT"), "14339")
        End Get
    End Property

    Public Function Cadena(ByVal Base As String) As String
        Return "Data Source=" & Servidor & ";Initial Catalog=" & Base & ";User ID=sa;Password=x"
    End Function
End Module
