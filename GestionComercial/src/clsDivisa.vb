''' <summary>
''' Keeps currency records (code, symbol, name) in the Divisas table and gives forms one object per
''' record to edit. Each constructor either fills the public fields from the first matching row or
''' resets them to a blank record that has a proposed next code. Guardar checks the fields and
''' uniqueness, then decides between INSERT and UPDATE by NDivisaModificando, which holds the code
''' the row had when it was loaded. The shared helpers (next code, existence check, delete, list)
''' query the table directly and need no instance. After a successful Guardar the two code fields
''' are equal, so a second Guardar updates rather than inserts.
''' </summary>
Public Class clsDivisa
    Public NDivisa As Integer
    Public NDivisaModificando As Integer
    Public Simbolo As String
    Public Nombre As String

    Sub New()
        InicializarVariables()
    End Sub

    Enum ColumnasDatos
        Simbolo
        Nombre
    End Enum

    ''' <summary>
    ''' A non-numeric code skips the query, and a code with no row gives the same blank record as
    ''' the parameterless constructor.
    ''' </summary>
    Sub New(ByVal Codigo As String)
        If IsNumeric(Codigo) Then
            Dim Divisas As New DataTable

            ConsultaSQL("SELECT Divisas.* FROM Divisas WHERE NDivisa='" & Codigo & "'", Divisas)
            If Divisas.Rows.Count > 0 Then
                Dim FilaDivisa As DataRow = Divisas.Rows(0)

                NDivisa = ExtraeCampo(FilaDivisa("NDivisa"), 0)
                NDivisaModificando = ExtraeCampo(FilaDivisa("NDivisa"), 0)
                Simbolo = ExtraeCampo(FilaDivisa("Simbolo"), "")
                Nombre = ExtraeCampo(FilaDivisa("Nombre"), 0)
            Else
                InicializarVariables()
            End If
        Else
            InicializarVariables()
        End If
    End Sub

    ''' <summary>
    ''' An empty string gives a blank record without querying; any column value other than Simbolo
    ''' searches by Nombre, and only the first matching row is loaded.
    ''' </summary>
    Sub New(ByVal Cadena As String, ByVal ColumnaDatos As ColumnasDatos)
        If Not Cadena = "" Then

            Dim Divisas As New DataTable
            Dim Condicion As String

            Select Case ColumnaDatos
                Case ColumnasDatos.Simbolo
                    Condicion = "Simbolo='" & SqlStr(Cadena) & "'"

                Case Else
                    Condicion = "Nombre='" & SqlStr(Cadena) & "'"

            End Select

            ConsultaSQL("SELECT Divisas.* FROM Divisas WHERE " & Condicion, Divisas)
            If Divisas.Rows.Count > 0 Then
                Dim FilaDivisa As DataRow = Divisas.Rows(0)

                NDivisa = ExtraeCampo(FilaDivisa("NDivisa"), 0)
                NDivisaModificando = ExtraeCampo(FilaDivisa("NDivisa"), 0)
                Simbolo = ExtraeCampo(FilaDivisa("Simbolo"), "")
                Nombre = ExtraeCampo(FilaDivisa("Nombre"), 0)
            Else
                InicializarVariables()
            End If

        Else
            InicializarVariables()
        End If
    End Sub

    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean

        Dim RS As New DataSet

        ' Only a loaded record (NDivisaModificando above zero) must keep a positive code; a new
        ' record passes because its code is reassigned at insert time.
        If NDivisa <= 0 And NDivisaModificando > 0 Then
            MensajeError = "El código introducido no es correcto"
            Return False
        End If

        If Simbolo.Trim = "" Then
            MensajeError = "Debe introducir un símbolo"
            Return False
        End If

        If Nombre.Trim = "" Then
            MensajeError = "Debe introducir un nombre"
            Return False
        End If

        ' The uniqueness check leaves out the record's own code, so editing divisa 3 and keeping
        ' its symbol passes, but a symbol already used by divisa 5 fails.
        ConsultaSQL("SELECT Simbolo FROM Divisas WHERE Simbolo = '" & SqlStr(Simbolo.Trim) & "' AND NDivisa<>'" & NDivisa & "'", RS)
        If RS.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe una divisa con la misma referencia"
            Return False
        End If

        ConsultaSQL("SELECT Nombre FROM Divisas WHERE Nombre = '" & SqlStr(Nombre.Trim) & "' AND NDivisa<>'" & NDivisa & "'", RS)
        If RS.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe una divisa con el mismo nombre"
            Return False
        End If


        ' The code is recomputed here, so the number proposed when the object was built can change
        ' if another record was inserted in between.
        If NDivisaModificando <= 0 Then
            'Insertamos
            NDivisa = AsignarCodigo()
            EjecutaSQL("INSERT INTO Divisas (NDivisa,Simbolo,Nombre) " & _
                        "VALUES ('" & NDivisa & "','" & SqlStr(Simbolo.Trim) & "','" & SqlStr(Nombre.Trim) & "')")
        Else

            ' Editing may renumber the record: if divisa 3 is changed to code 5 and 5 exists, the
            ' save is refused; otherwise the row found by the old code 3 gets its key set to 5. If
            ' the old row has gone, nothing is written.
            If NDivisa <> NDivisaModificando AndAlso ExisteDivisa(NDivisa) Then
                MensajeError = "Ya existe una divisa con el mismo código"
                Return False
            ElseIf ExisteDivisa(NDivisaModificando) Then
                EjecutaSQL("UPDATE Divisas SET  NDivisa='" & NDivisa & "', " & _
                                                "Simbolo='" & SqlStr(Simbolo.Trim) & "', " & _
                                                "Nombre='" & SqlStr(Nombre.Trim) & "' " & _
                            "WHERE NDivisa='" & NDivisaModificando & "'")
            Else
                MensajeError = "No existe la divisa a modificar en la base de datos"
                Return False
            End If
        End If
        ' Syncing the loaded code makes later saves of the same object update the row just
        ' written.
        NDivisaModificando = NDivisa
        Return True
    End Function

    Private Sub InicializarVariables()
        ' NDivisaModificando is not set here, so a freshly built object keeps it at 0 and Guardar
        ' treats it as new.
        NDivisa = AsignarCodigo()
        Simbolo = ""
        Nombre = ""
    End Sub

    ''' <summary>
    ''' Returns the highest stored code plus one, e.g. 7 gives 8; when the maximum read is not
    ''' numeric, as with an empty table, it returns 1.
    ''' </summary>
    Public Shared Function AsignarCodigo() As Integer
        Dim RS As New DataTable
        ConsultaSQL("SELECT MAX(NDivisa) as Maximo FROM Divisas", RS)
        If IsNumeric(ExtraeCampo(RS.Rows(0).Item(0), "")) Then
            Return ExtraeCampo(RS.Rows(0).Item(0), "") + 1
        Else
            Return 1
        End If
    End Function

    ''' <summary>
    ''' A non-numeric code returns False without querying the table.
    ''' </summary>
    Public Shared Function ExisteDivisa(ByVal NDivisa As String) As Boolean
        Dim RegistroCliente As New DataTable
        If IsNumeric(NDivisa) Then
            'Control de concurrencia (Volvemos a comprobar si existe el registro para evitar modificaciones -> insert)
            ConsultaSQL("SELECT NDivisa FROM Divisas WHERE NDivisa='" & NDivisa & "'", RegistroCliente)
            If RegistroCliente.Rows.Count > 0 Then
                Return True
            End If

        End If
        Return False
    End Function

    ''' <summary>
    ''' Non-numeric codes are ignored, and a code with no row simply deletes nothing.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NDivisa As String)
        If IsNumeric(NDivisa) Then
            EjecutaSQL("DELETE Divisas WHERE NDivisa='" & NDivisa & "'")
        End If
    End Sub

    Public Shared Function CargarTablaDivisas() As DataTable
        Dim Divisas As New DataTable
        ConsultaSQL("SELECT NDivisa,Simbolo,Nombre FROM Divisas order by NDivisa", Divisas)
        Return Divisas
    End Function
End Class
