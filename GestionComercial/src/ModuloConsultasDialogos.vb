Imports System.Data.SqlClient

''' <summary>
''' Reads a query whose values travel as SqlParameters, for the dialogs written for this build
''' (ModuloComun.ConsultaSQL takes no parameters), on a new connection to the company database
''' (ModuloComun.NuevaConexionEmpresa).
''' </summary>
Friend Module ModuloConsultasDialogos

    Friend Function ConsultaSQLParametros(ByVal SQL As String, ByVal ParamArray Parametros() As SqlParameter) As DataTable
        Dim Datos As New DataTable
        Using Conex As SqlConnection = NuevaConexionEmpresa()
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
