''' <summary>
''' Loads, validates and stores rows of the Navieras table through the shared ConsultaSQL and
''' EjecutaSQL helpers. An instance is either blank, with a proposed next code, or filled from an
''' existing row by code. The caller edits the public fields and then calls Guardar, which picks
''' INSERT or UPDATE from NNavieraModificando. Shared members assign the next code, test existence,
''' delete, check use in Embarques and return the full list ordered by Referencia.
''' </summary>
Public Class clsNaviera
    ''' <summary>
    ''' NNavieraModificando holds the code the row had when loaded, or after the last successful
    ''' Guardar, and stays 0 on a blank instance, which Guardar reads as a new record; NNaviera is
    ''' the code to be written and may differ from it to renumber the row.
    ''' </summary>
    Public NNaviera, NNavieraModificando As Integer
    Public Referencia, Nombre As String
    Public Sub New()
        InicializarVariables()
    End Sub
    ''' <summary>
    ''' A non-numeric code, or one with no matching row, leaves a blank instance with
    ''' NNavieraModificando still 0, so a later Guardar inserts rather than updates.
    ''' </summary>
    Public Sub New(ByVal CodigoNaviera As String)
        If IsNumeric(CodigoNaviera) Then
            Dim Datos As DataTable
            Dim rw As DataRow
            Datos = New DataTable
            ConsultaSQL("SELECT Navieras.* FROM Navieras WHERE NNaviera='" & CodigoNaviera & "'", Datos)
            If Datos.Rows.Count > 0 Then
                rw = Datos.Rows(0)
                NNaviera = ExtraeCampo(rw("NNaviera"), 0)
                NNavieraModificando = ExtraeCampo(rw("NNaviera"), 0)
                Referencia = ExtraeCampo(rw("Referencia"))
                Nombre = ExtraeCampo(rw("Nombre"))
            Else
                InicializarVariables()
            End If
        Else
            InicializarVariables()
        End If
    End Sub
    ''' <summary>
    ''' Returns False with the reason in MensajeError on the first failed check, and writes nothing
    ''' in that case; checks run as code, referencia, nombre, uniqueness, then code clash and
    ''' existence of the row being edited.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean
        Dim DsDatos As New DataSet
        ' A non-positive code is rejected only when editing, because a new record gets its code
        ' reassigned below anyway.
        If NNaviera <= 0 And NNavieraModificando > 0 Then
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
        ' Each uniqueness query excludes the row being edited by its original code; for a new
        ' record that code is 0, so every stored row is compared. Example: editing code 5 while
        ' code 8 already has the same Referencia fails here.
        ConsultaSQL("SELECT Referencia FROM Navieras WHERE Referencia = '" & SqlStr(Referencia.Trim) & "' AND NNaviera<>'" & NNavieraModificando & "'", DsDatos)
        If DsDatos.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe una naviera con la misma referencia"
            Return False
        End If
        ConsultaSQL("SELECT Nombre FROM Navieras WHERE Nombre = '" & SqlStr(Nombre.Trim) & "' AND NNaviera<>'" & NNavieraModificando & "'", DsDatos)
        If DsDatos.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe una naviera con el mismo nombre"
            Return False
        End If
        ' The code proposed at construction is replaced by a fresh maximum plus one at save time,
        ' so a code typed into a new instance is not kept.
        If NNavieraModificando <= 0 Then ' Nueva Naviera
            NNaviera = AsignarCodigo()
            EjecutaSQL("INSERT INTO Navieras (NNaviera,Referencia,Nombre) VALUES ('" & NNaviera & "','" & SqlStr(Referencia.Trim) & "','" & SqlStr(Nombre.Trim) & "')")
        Else
            ' Renumbering is refused when the target code belongs to another row; example: loaded
            ' as 5, NNaviera set to 9, and row 9 exists.
            If NNaviera <> NNavieraModificando AndAlso ExisteNaviera(NNaviera) Then
                MensajeError = "Ya existe una naviera con el mismo código"
                Return False
            End If
            ' The original row must still exist, since it may have been deleted after loading; the
            ' UPDATE moves it from its original code to NNaviera.
            If ExisteNaviera(NNavieraModificando) Then ' Guardar Naviera modificada en BBDD
                EjecutaSQL("UPDATE Navieras SET  NNaviera='" & NNaviera & "', Referencia='" & SqlStr(Referencia.Trim) & "', Nombre='" & SqlStr(Nombre.Trim) & "' WHERE NNaviera='" & NNavieraModificando & "'")
            Else
                MensajeError = "No existe la naviera a modificar en la base de datos"
                Return False
            End If
        End If
        ' Keeps later Guardar calls aimed at the row under its new code; example: after
        ' renumbering 5 to 9 the next save updates 9.
        NNavieraModificando = NNaviera
        Return True
    End Function
    ''' <summary>
    ''' NNavieraModificando is not touched here, so on construction it keeps its default of 0.
    ''' </summary>
    Private Sub InicializarVariables()
        NNaviera = AsignarCodigo()
        Referencia = ""
        Nombre = ""
    End Sub
    ''' <summary>
    ''' The next code is the highest stored code plus one; example: a maximum of 7 gives 8. When the
    ''' extracted maximum is not numeric, such as the NULL that MAX yields on an empty table,
    ''' numbering starts at 1.
    ''' </summary>
    Public Shared Function AsignarCodigo() As Integer
        Dim Datos As DataTable
        Datos = New DataTable
        ConsultaSQL("SELECT MAX(NNaviera) as Maximo FROM Navieras", Datos)
        If Not IsNumeric(ExtraeCampo(Datos.Rows(0).Item(0))) Then
            Return 1
        Else
            Return (ExtraeCampo(Datos.Rows(0).Item(0)) + 1)
        End If
    End Function
    ''' <summary>
    ''' Non-numeric input returns False without querying; otherwise True when any row has that code.
    ''' </summary>
    Public Shared Function ExisteNaviera(ByVal NNaviera As String) As Boolean
        Dim Datos As DataTable
        Datos = New DataTable
        If IsNumeric(NNaviera) Then
            ConsultaSQL("SELECT NNaviera FROM Navieras WHERE NNaviera='" & NNaviera & "'", Datos)
            If Datos.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Non-numeric input is ignored silently; the delete does not itself look at Embarques, which
    ''' ExisteNavieraEnEmbarques reports on separately.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NNaviera As String)
        If IsNumeric(NNaviera) Then
            EjecutaSQL("DELETE Navieras WHERE NNaviera='" & NNaviera & "'")
        End If
    End Sub

    ''' <summary>
    ''' True when at least one Embarques row carries this code; non-numeric input gives False
    ''' without a query.
    ''' </summary>
    Public Shared Function ExisteNavieraEnEmbarques(ByVal NNaviera As String) As Boolean
        Dim Datos As DataTable
        Datos = New DataTable
        If IsNumeric(NNaviera) Then
            ConsultaSQL("SELECT NNaviera FROM Embarques WHERE NNaviera='" & NNaviera & "'", Datos)
            If Datos.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False

        End If
    End Function
    ''' <summary>
    ''' Builds a new table on each call with code, referencia and nombre of every row, sorted by
    ''' Referencia.
    ''' </summary>
    Public Shared Function CargarTablaNavieras() As DataTable
        Dim Datos As DataTable
        Datos = New DataTable
        ConsultaSQL("SELECT NNaviera,Referencia,Nombre FROM Navieras order by Referencia", Datos)
        Return Datos
    End Function
End Class
