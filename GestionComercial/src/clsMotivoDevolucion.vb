''' <summary>
''' Keeps return reasons (code, reference, name and a default flag) in the MotivosDevolucion table
''' and gives forms one object per reason to edit. The constructors load the first matching row into
''' the public fields or reset them to a blank record with a proposed next code. Guardar checks the
''' fields and uniqueness, clears the default flag on every row when this reason is to become the
''' default, and then inserts or updates depending on NMotivoModificando. The shared helpers give
''' the next code, check existence, report the default reason, delete and list. Unlike the currency
''' code, the reason code is not changed by an update.
''' </summary>
Public Class clsMotivoDevolucion
    Public NMotivo As Integer
    ''' <summary>
    ''' Code of the row as loaded; zero or less means the object has not been stored yet.
    ''' </summary>
    Public NMotivoModificando As Integer
    Public Referencia As String
    Public Nombre As String
    Public Defecto As Boolean

    Sub New()
        InicializarVariables()
    End Sub

    Enum ColumnasDatos
        Referencia
        Nombre
    End Enum

    ''' <summary>
    ''' A non-numeric code or a code with no row leaves a blank record with the next free code and
    ''' Defecto False.
    ''' </summary>
    Sub New(ByVal CodigoMotivo As String)
        If IsNumeric(CodigoMotivo) Then
            Dim MotivosDevolucion As New DataTable

            ConsultaSQL("SELECT MotivosDevolucion.* FROM MotivosDevolucion WHERE NMotivo='" & CodigoMotivo & "'", MotivosDevolucion)
            If MotivosDevolucion.Rows.Count > 0 Then
                Dim FilaMotivo As DataRow = MotivosDevolucion.Rows(0)

                NMotivo = ExtraeCampo(FilaMotivo("NMotivo"), 0)
                NMotivoModificando = ExtraeCampo(FilaMotivo("NMotivo"), 0)
                Referencia = ExtraeCampo(FilaMotivo("Referencia"), "")
                Nombre = ExtraeCampo(FilaMotivo("Nombre"), 0)
                Defecto = ExtraeCampo(FilaMotivo("Defecto"), False)
            Else
                InicializarVariables()
            End If
        Else
            InicializarVariables()
        End If
    End Sub

    ''' <summary>
    ''' An empty string gives a blank record; any column value other than Referencia searches by
    ''' Nombre.
    ''' </summary>
    Sub New(ByVal Cadena As String, ByVal ColumnaDatos As ColumnasDatos)
        If Not Cadena = "" Then

            Dim MotivosDevolucion As New DataTable
            Dim Condicion As String

            Select Case ColumnaDatos
                Case ColumnasDatos.Referencia
                    Condicion = "Referencia='" & SqlStr(Cadena) & "'"

                Case Else
                    Condicion = "Nombre='" & SqlStr(Cadena) & "'"

            End Select

            ConsultaSQL("SELECT MotivosDevolucion.* FROM MotivosDevolucion WHERE " & Condicion, MotivosDevolucion)
            If MotivosDevolucion.Rows.Count > 0 Then
                Dim FilaMotivo As DataRow = MotivosDevolucion.Rows(0)

                NMotivo = ExtraeCampo(FilaMotivo("NMotivo"), 0)
                NMotivoModificando = ExtraeCampo(FilaMotivo("NMotivo"), 0)
                Referencia = ExtraeCampo(FilaMotivo("Referencia"), "")
                Nombre = ExtraeCampo(FilaMotivo("Nombre"), 0)
                Defecto = ExtraeCampo(FilaMotivo("Defecto"), False)
            Else
                InicializarVariables()
            End If

        Else
            InicializarVariables()
        End If
    End Sub

    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean

        Dim RS As New DataSet

        ' A loaded reason must keep a positive code, while a new one passes because its code is
        ' assigned at insert.
        If NMotivo <= 0 And NMotivoModificando > 0 Then
            MensajeError = "El código introducido no es correcto"
            Return False
        End If

        If Referencia.Trim = "" Then
            MensajeError = "Debe introducir una referencia"
            Return False
        End If

        If Nombre.Trim = "" Then
            MensajeError = "Debe introducir un nombre"
            Return False
        End If

        ' Each uniqueness check skips the reason's own code, so saving reason 2 unchanged never
        ' clashes with itself.
        ConsultaSQL("SELECT Referencia FROM MotivosDevolucion WHERE Referencia = '" & SqlStr(Referencia.Trim) & "' AND NMotivo<>'" & NMotivo & "'", RS)
        If RS.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe un motivo de devolución con la misma referencia"
            Return False
        End If

        ConsultaSQL("SELECT Nombre FROM MotivosDevolucion WHERE Nombre = '" & SqlStr(Nombre.Trim) & "' AND NMotivo<>'" & NMotivo & "'", RS)
        If RS.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe un motivo de devolución con el mismo nombre"
            Return False
        End If

        ' Clearing the flag on all rows before writing this one leaves it as the only default
        ' after the save. The clear is skipped when editing a reason whose row has gone, since
        ' that save fails below and would otherwise have removed the current default.
        If Defecto AndAlso (NMotivoModificando <= 0 OrElse ExisteMotivoDevolucion(NMotivo)) Then
            'Anulamos el resto de motivos por defecto
            EjecutaSQL("UPDATE MotivosDevolucion SET Defecto='0'")
        End If

        ' Insert takes a freshly computed code, which may differ from the one proposed when the
        ' object was built.
        If NMotivoModificando <= 0 Then
            'Insertamos
            NMotivo = AsignarCodigo()
            EjecutaSQL("INSERT INTO MotivosDevolucion (NMotivo,Referencia,Nombre,Defecto) " & _
                        "VALUES ('" & NMotivo & "','" & SqlStr(Referencia.Trim) & "','" & SqlStr(Nombre.Trim) & "'," & _
                        "'" & IIf(Defecto, "1", "0") & "')")
        Else

            ' The update finds the row by NMotivo and does not rewrite the code column, so a
            ' changed NMotivo targets that other row, or fails if none exists.
            If ExisteMotivoDevolucion(NMotivo) Then
                EjecutaSQL("UPDATE MotivosDevolucion SET  Referencia='" & SqlStr(Referencia.Trim) & "'," & _
                                                " Nombre='" & SqlStr(Nombre.Trim) & "'," & _
                                                " Defecto='" & IIf(Defecto, "1", "0") & "' " & _
                            " WHERE NMotivo='" & NMotivo & "'")
            Else
                MensajeError = "No existe el motivo de devolución a modificar en la base de datos"
                Return False
            End If
        End If
        ' Keeps later saves of the same object on the update path.
        NMotivoModificando = NMotivo
        Return True
    End Function

    Private Sub InicializarVariables()
        NMotivo = AsignarCodigo()
        Referencia = ""
        Nombre = ""
        Defecto = False
    End Sub

    ''' <summary>
    ''' Highest stored code plus one, e.g. 4 gives 5; a non-numeric maximum, as in an empty table,
    ''' gives 1.
    ''' </summary>
    Public Shared Function AsignarCodigo() As Integer
        Dim RS As New DataTable
        ConsultaSQL("SELECT MAX(NMotivo) as Maximo FROM MotivosDevolucion", RS)
        If IsNumeric(ExtraeCampo(RS.Rows(0).Item(0), "")) Then
            Return ExtraeCampo(RS.Rows(0).Item(0), "") + 1
        Else
            Return 1
        End If
    End Function

    ''' <summary>
    ''' Returns False for a non-numeric code without querying.
    ''' </summary>
    Public Shared Function ExisteMotivoDevolucion(ByVal NMotivo As String) As Boolean
        Dim RegistroMotivo As New DataTable
        If IsNumeric(NMotivo) Then
            'Control de concurrencia (Volvemos a comprobar si existe el registro para evitar modificaciones -> insert)
            ConsultaSQL("SELECT NMotivo FROM MotivosDevolucion WHERE NMotivo='" & NMotivo & "'", RegistroMotivo)
            If RegistroMotivo.Rows.Count > 0 Then
                Return True
            End If

        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns the code of the first row flagged as default, or 0 when none is flagged.
    ''' </summary>
    Public Shared Function NMotivoDevolucionDefecto() As Integer
        Dim RS As New DataTable
        ConsultaSQL("SELECT NMotivo FROM MotivosDevolucion WHERE Defecto='1'", RS)
        If RS.Rows.Count > 0 Then
            Return ExtraeCampo(RS.Rows(0)("NMotivo"), 0)
        Else
            Return 0
        End If
    End Function

    ''' <summary>
    ''' A non-numeric code is ignored.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NMotivo As String)
        If IsNumeric(NMotivo) Then
            EjecutaSQL("DELETE MotivosDevolucion WHERE NMotivo='" & NMotivo & "'")
        End If
    End Sub

    Public Shared Function CargarTablaMotivosDevolucion() As DataTable
        Dim MotivosDevolucion As New DataTable
        ' The flag is returned as the text Sí or No for display rather than as the stored value.
        ConsultaSQL("SELECT NMotivo,Referencia,Nombre,CASE Defecto WHEN '1' THEN 'Sí' ELSE 'No' END as Defecto FROM MotivosDevolucion order by Defecto DESC, Referencia", MotivosDevolucion)
        Return MotivosDevolucion
    End Function
End Class
