' Represents a row of the Maquinas table together with the SQL around it: loading by code,
' choosing the next code, checking duplicate names, inserting or updating, deleting, and recording
' machine state and produced units. Most calls pass no connection. InsertarUnidades and the shared
' state methods accept one, so a caller on another thread can pass its own, and the state methods
' fall back to Conexion when none is given. Values are placed into SQL text by concatenation, with
' text fields passed through SqlStr.
Imports System.Data.SqlClient

Public Class clsMaquina
#Region "Declaraciones"
    Public Codigo As Integer
    Public Nombre As String
    Public Estado As Boolean
    Public ControlarParos As Boolean
    Public MinutosParo As Integer
    Public Observaciones As String
#End Region
#Region "Constructores"
    ''' <summary>
    ''' A new machine gets the next code at construction, computed from MAX(Codigo) at that moment.
    ''' </summary>
    Public Sub New()
        Codigo = AsignarCodigo()
    End Sub
    ''' <summary>
    ''' If no row matches, every field keeps its default, so Codigo stays 0 and Nombre stays
    ''' Nothing.
    ''' </summary>
    Public Sub New(ByVal NMaquina As Integer)
        Dim dt As New DataTable

        ConsultaSQL("SELECT * FROM Maquinas WHERE Codigo='" & NMaquina & "'", dt)

        If dt.Rows.Count > 0 Then
            Codigo = ExtraeCampo(dt.Rows(0)("Codigo"))
            Nombre = ExtraeCampo(dt.Rows(0)("Nombre"))
            ControlarParos = ExtraeCampo(dt.Rows(0)("ControlarParos"), False)
            MinutosParo = ExtraeCampo(dt.Rows(0)("MinutosParo"), 0)
            Observaciones = ExtraeCampo(dt.Rows(0)("Observaciones"))
        End If
    End Sub
#End Region
#Region "Procedimientos Compartidos"
    Shared Function ObtenerListado() As DataTable
        Dim dt As New DataTable
        ConsultaSQL("SELECT Maquinas.Codigo,Maquinas.Nombre FROM Maquinas  " & _
                    " ORDER BY Maquinas.Codigo", dt)
        Return dt
    End Function
    ''' <summary>
    ''' MAX over an empty table yields NULL, which is not numeric, so the first machine gets 1; with
    ''' a highest code of 7 the result is 8. Two callers running this before either saves can get
    ''' the same code.
    ''' </summary>
    Public Function AsignarCodigo() As Integer
        Dim dt As New DataTable
        ConsultaSQL("SELECT MAX(Codigo) as Maximo FROM Maquinas", dt)

        If Not IsNumeric(ExtraeCampo(dt.Rows(0)(0))) Then Return 1

        Return ExtraeCampo(dt.Rows(0)(0)) + 1

    End Function
    ''' <summary>
    ''' The machine's own code is excluded, so saving machine 3 unchanged as 'Prensa' does not count
    ''' its own row; True means another machine already uses the name.
    ''' </summary>
    Public Function ComprobarNombreRepetido(ByVal Nombre As String, ByVal Codigo As Integer) As Boolean
        Dim dt As New DataTable
        ConsultaSQL("SELECT Codigo FROM Maquinas WHERE Nombre='" & SqlStr(Nombre) & "' AND Codigo<>'" & Codigo & "'", dt)
        If dt.Rows.Count > 0 Then
            Return True
        Else : Return False
        End If
    End Function
    ''' <summary>
    ''' With Modificado False the code is computed again just before the INSERT, replacing the one
    ''' set in the constructor; with True the row is matched by the current Codigo. Neither branch
    ''' writes Estado.
    ''' </summary>
    Public Sub Guardar(ByVal Modificado As Boolean)
        If Not Modificado Then
            'AQUI NO DEBERÍA PASAR (CUANDO SE ASIGNA EL Nº EN EL CONTRUCTOR) 
            Codigo = AsignarCodigo()
        End If

        If Modificado Then
            EjecutaSQL("UPDATE Maquinas SET Nombre='" & SqlStr(Nombre) & "', " & _
                       "ControlarParos='" & ControlarParos & "', " & _
                       "MinutosParo='" & MinutosParo & "', " & _
                       "Observaciones='" & SqlStr(Observaciones) & "'" & _
                       "WHERE Codigo='" & Codigo & "'")
        Else
            EjecutaSQL("INSERT INTO Maquinas(Codigo, Nombre,ControlarParos,MinutosParo,Observaciones) " & _
                       "VALUES('" & Codigo & "', '" & SqlStr(Nombre) & "', '" & ControlarParos & "', '" & _
                       MinutosParo & "', '" & SqlStr(Observaciones) & "')")
        End If
    End Sub
    ''' <summary>
    ''' Deletes by the code passed in, not by this instance's Codigo.
    ''' </summary>
    Public Sub Eliminar(ByVal Cod As Integer)
        EjecutaSQL("DELETE FROM Maquinas WHERE Codigo='" & Cod & "'")
    End Sub

#End Region
    ''' <summary>
    ''' Each call adds one row; Ok separates accepted units from rejected ones, and the timestamp is
    ''' read from the server through the same connection.
    ''' </summary>
    Public Sub InsertarUnidades(ByVal Cantidad As Integer, ByVal Ok As Boolean, ByVal Conex As SqlConnection)
        EjecutaSQL("INSERT INTO ValidacionesMaquinas (NMaquina,Fecha,Cantidad,OK) " & _
                   "VALUES ('" & Codigo & "','" & ObtenerFechaServidor(Conex) & "','" & Cantidad & "','" & Ok & "')", Conex, True, True, 30)
    End Sub
    ''' <summary>
    ''' Without a connection the shared Conexion is used; when no row matches, the function ends
    ''' without Return and yields False.
    ''' </summary>
    Public Shared Function ObtenerEstadoMaquina(ByVal NMaquina As Integer, Optional ByVal Conex As SqlConnection = Nothing) As Boolean
        Dim Dt As New DataTable
        If IsNothing(Conex) Then Conex = Conexion
        ConsultaSQL("SELECT Estado From Maquinas WHERE Codigo='" & NMaquina & "'", Dt, Conex)
        If Dt.Rows.Count > 0 Then
            Return ExtraeCampo(Dt.Rows(0)("Estado"), False)
        End If
    End Function
    ''' <summary>
    ''' Only the Estado column changes; an unknown code makes the UPDATE affect no rows.
    ''' </summary>
    Public Shared Sub EstablecerEstadoMaquina(ByVal NMaquina As Integer, ByVal Estado As Boolean, Optional ByVal Conex As SqlConnection = Nothing)
        Dim Dt As New DataTable
        If IsNothing(Conex) Then Conex = Conexion

        EjecutaSQL("UPDATE Maquinas SET Estado='" & Estado & "' WHERE Codigo='" & NMaquina & "'", Conex)

    End Sub

End Class
