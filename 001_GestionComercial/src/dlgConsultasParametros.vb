Imports System.Data.SqlClient

''' <summary>
''' Reads a query whose values travel as SqlParameters, for the dialogs written for this build
''' (ModuloComun.ConsultaSQL takes no parameters). It opens its own connection to the company
''' database, chosen as ModuloComun chooses it: CadenaConexion, else Conexion's, else CadenaConex.
''' </summary>
Friend Module ModuloConsultasDialogos

    Friend Function ConsultaSQLParametros(ByVal SQL As String, ByVal ParamArray Parametros() As SqlParameter) As DataTable
        Dim Datos As New DataTable
        Dim Cadena As String = CadenaConexion
        If Cadena = "" AndAlso Conexion IsNot Nothing Then Cadena = Conexion.ConnectionString
        If Cadena = "" Then Cadena = CadenaConex
        Using Conex As New SqlConnection(Cadena)
            Using Comando As New SqlCommand(SQL, Conex)
                If Parametros IsNot Nothing Then Comando.Parameters.AddRange(Parametros)
                Using Adaptador As New SqlDataAdapter(Comando)
                    Adaptador.Fill(Datos)
                End Using
            End Using
        End Using
        Return Datos
    End Function

End Module
