''' <summary>
''' Reads, validates and writes rows of the PuertosIntrastat table, where each port or airport has a
''' four-character code, a name and a flag marking the default entry. An instance is either loaded
''' by code or built empty, edited through its public fields, and then saved with Guardar. Guardar
''' inserts when NPuertoModificando is empty and otherwise updates the row stored under that code.
''' The shared members handle lookups, deletion, checks against Facturas and the listing of all
''' ports without needing an instance.
''' </summary>
Public Class clsPuertoIntrastat
    Public NPuerto As String
    Public NPuertoModificando As String
    Public Nombre As String
    Public Defecto As Boolean
    Public Sub New()
        Call InicializarVariables()
    End Sub
    ''' <summary>
    ''' Loads the row with the given code; when none matches, the object is left in the same empty
    ''' state as the parameterless constructor, so Guardar will insert it.
    ''' </summary>
    Public Sub New(ByVal CodigoPuerto As String)
        Dim tbl As New DataTable
        ConsultaSQL("SELECT PuertosIntrastat.* FROM PuertosIntrastat WHERE NPuerto='" & SqlStr(CodigoPuerto) & "'", tbl, -1)
        If tbl.Rows.Count > 0 Then
            With tbl.Rows(0)
                NPuerto = ExtraeCampo(.Item("NPuerto"), "", "dd/MM/yy")
                ' Keeping a second copy of the loaded code lets Guardar find the stored row even
                ' after NPuerto has been edited.
                NPuertoModificando = ExtraeCampo(.Item("NPuerto"), "", "dd/MM/yy")
                Nombre = ExtraeCampo(.Item("Nombre"), 0, "dd/MM/yy")
                Defecto = ExtraeCampo(.Item("Defecto"), False, "dd/MM/yy")
            End With
        Else
            Call InicializarVariables()
        End If
    End Sub
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean
        Dim ds As New DataSet
        ' The code must be exactly four characters, so "AB12" passes while "AB1" or "AB123" fail;
        ' the name is compared and stored trimmed.
        If NPuerto.Length <> 4 Then
            MensajeError = "El código introducido no es correcto"
            Return False
        End If
        If Nombre.Trim = "" Then
            MensajeError = "Debe introducir un nombre"
            Return False
        End If
        ' The duplicate-code check runs for new records and for records whose code has changed.
        If NPuertoModificando = "" OrElse NPuerto <> NPuertoModificando Then
            ConsultaSQL("SELECT NPuerto FROM PuertosIntrastat WHERE NPuerto='" & SqlStr(NPuerto) & "'", ds)
            If ds.Tables(0).Rows.Count > 0 Then
                MensajeError = "Ya existe un puerto/aeropuerto con el mismo código"
                Return False
            End If
        End If
        ' The record's own row is excluded from the name check by its original code, or by the new
        ' code when inserting, so an edit that keeps the same name is accepted.
        ConsultaSQL("SELECT Nombre FROM PuertosIntrastat WHERE Nombre = '" & SqlStr(Nombre.Trim) & "' AND NPuerto<>'" & SqlStr(IIf(NPuertoModificando = "", NPuerto, NPuertoModificando)) & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe un puerto/aeropuerto con el mismo nombre"
            Return False
        End If
        ' This runs before the default flag is cleared, so a missing original row stops the save
        ' without touching any other row.
        If NPuertoModificando <> "" AndAlso Not ExistePuerto(NPuertoModificando) Then
            MensajeError = "No existe el puerto/aeropuerto a modificar en la base de datos"
            Return False
        End If
        ' Clearing the flag on every row first leaves this record as the single default once it is
        ' written with Defecto set.
        If Defecto Then
            EjecutaSQL("UPDATE PuertosIntrastat SET Defecto='0'", True, Nothing, Nothing)
        End If
        If NPuertoModificando = "" Then
            EjecutaSQL("INSERT INTO PuertosIntrastat (NPuerto,Nombre,Defecto) VALUES ('" & SqlStr(NPuerto) & "','" & SqlStr(Nombre.Trim) & "','" & IIf(Defecto, "1", "0") & "')", True, Nothing, Nothing)
        Else
            If ExistePuerto(NPuertoModificando) Then
                EjecutaSQL("UPDATE PuertosIntrastat SET " & _
                                 " NPuerto='" & SqlStr(NPuerto) & "'," & _
                                 " Nombre='" & SqlStr(Nombre.Trim) & "'," & _
                                 " Defecto='" & IIf(Defecto, "1", "0") & "' " & _
                            " WHERE NPuerto='" & SqlStr(NPuertoModificando) & "'", True, Nothing, Nothing)
            Else
                MensajeError = "No existe el puerto/aeropuerto a modificar en la base de datos"
                Return False
            End If
        End If
        ' After a successful save the current code becomes the original, so a later Guardar on the
        ' same object updates this row instead of inserting it again.
        NPuertoModificando = NPuerto
        Return True
    End Function
    Private Sub InicializarVariables()
        NPuerto = ""
        NPuertoModificando = ""
        Nombre = ""
        Defecto = False
    End Sub
    Public Shared Function ExistePuerto(ByVal NPuerto As String) As Boolean
        Dim tbl As New DataTable
        ConsultaSQL("SELECT NPuerto FROM PuertosIntrastat WHERE NPuerto='" & SqlStr(NPuerto) & "'", tbl, -1)
        If tbl.Rows.Count > 0 Then Return True Else Return False
    End Function
    Public Shared Function NPuertoDefecto() As String
        Dim tbl As New DataTable
        ConsultaSQL("SELECT NPuerto FROM PuertosIntrastat WHERE Defecto='1'", tbl, -1)
        ' Returns the first flagged code, or an empty string when no port is marked as default.
        If tbl.Rows.Count > 0 Then Return ExtraeCampo(tbl.Rows(0).Item("NPuerto"), "", "dd/MM/yy") Else Return ""
    End Function
    Public Shared Sub Eliminar(ByVal NPuerto As String)
        EjecutaSQL("DELETE PuertosIntrastat WHERE NPuerto='" & SqlStr(NPuerto) & "'", True, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' True when any Facturas row stores this code in NPuertoIntrastat.
    ''' </summary>
    Public Shared Function ExistePuertoEnFacturas(ByVal NPuerto As String) As Boolean
        Dim tbl As New DataTable
        ConsultaSQL("SELECT NPuertoIntrastat FROM Facturas WHERE NPuertoIntrastat='" & SqlStr(NPuerto) & "'", tbl, -1)
        If tbl.Rows.Count > 0 Then Return True Else Return False
    End Function
    Public Shared Function CargarTablaPuertos() As DataTable
        Dim tbl As New DataTable
        ' Defecto is shown as 'Sí' or 'No', and sorting it descending lists the default port
        ' first.
        ConsultaSQL("SELECT NPuerto,Nombre,CASE Defecto WHEN '1' THEN 'Sí' ELSE 'No' END as Defecto FROM PuertosIntrastat order by Defecto DESC, NPuerto", tbl, -1)
        Return tbl
    End Function
End Class
