''' <summary>
''' Loads, validates and stores rows of the Transitarios table, following the same pattern as the
''' Navieras class. A blank instance proposes the next free code; a coded one is filled from its
''' row. The caller sets the public fields and calls Guardar, which inserts when
''' NTransitarioModificando is 0 or below and otherwise updates the row under that original code.
''' Shared members cover code assignment, existence, deletion, use in Embarques and the list sorted
''' by Referencia.
''' </summary>
Public Class clsTransitario
    ''' <summary>
    ''' NTransitarioModificando is the code the row had when loaded or last saved, 0 for a blank
    ''' instance; NTransitario is the code to write, and changing it on a loaded instance renumbers
    ''' the row.
    ''' </summary>
    Public NTransitario, NTransitarioModificando As Integer
    Public Referencia, Nombre As String
    Public Sub New()
        InicializarVariables()
    End Sub
    Public Sub New(ByVal CodigoTransitario As String)
        If IsNumeric(CodigoTransitario) Then
            Dim Datos As DataTable
            Dim rw As DataRow
            Datos = New DataTable
            ConsultaSQL("SELECT Transitarios.* FROM Transitarios WHERE NTransitario='" & CodigoTransitario & "'", Datos)
            If Datos.Rows.Count > 0 Then
                rw = Datos.Rows(0)
                NTransitario = ExtraeCampo(rw("NTransitario"), 0)
                NTransitarioModificando = ExtraeCampo(rw("NTransitario"), 0)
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
    ''' Returns False with the reason in MensajeError and writes nothing when a check fails.
    ''' Emptiness is tested on trimmed text, but Referencia and Nombre are compared and stored as
    ''' entered, without trimming.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean
        Dim DsDatos As New DataSet
        ' A non-positive code only matters when editing; a new record receives a new code below.
        If NTransitario <= 0 And NTransitarioModificando > 0 Then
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
        ' Uniqueness queries skip the row under its original code, so editing a row does not clash
        ' with itself; for a new record the original code is 0 and every row is compared.
        ConsultaSQL("SELECT Referencia FROM Transitarios WHERE Referencia = '" & SqlStr(Referencia) & "' AND NTransitario<>'" & NTransitarioModificando & "'", DsDatos)
        If DsDatos.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe un transitario con la misma referencia"
            Return False
        End If
        ConsultaSQL("SELECT Nombre FROM Transitarios WHERE Nombre = '" & SqlStr(Nombre) & "' AND NTransitario<>'" & NTransitarioModificando & "'", DsDatos)
        If DsDatos.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe una transitario con el mismo nombre"
            Return False
        End If
        ' The code proposed at construction is discarded and recomputed as the current maximum
        ' plus one just before the INSERT.
        If NTransitarioModificando <= 0 Then ' Nuevo Transitario
            NTransitario = AsignarCodigo()
            EjecutaSQL("INSERT INTO Transitarios (NTransitario,Referencia,Nombre) VALUES ('" & NTransitario & "','" & SqlStr(Referencia) & "','" & SqlStr(Nombre) & "')")
        Else
            ' Here the original row's existence is checked before the code clash, so a row deleted
            ' since loading reports as missing even when the new code is also taken.
            If ExisteTransitario(NTransitarioModificando) Then ' Guardar Transitario modificada en BBDD
                ' Example: loaded as 3, NTransitario set to 6, and row 6 exists: the save stops
                ' without updating.
                If NTransitario <> NTransitarioModificando AndAlso ExisteTransitario(NTransitario) Then
                    MensajeError = "Ya existe un transitario con el mismo código"
                    Return False
                End If
                EjecutaSQL("UPDATE Transitarios SET NTransitario='" & NTransitario & "', Referencia='" & SqlStr(Referencia) & "', Nombre='" & SqlStr(Nombre) & "' WHERE NTransitario='" & NTransitarioModificando & "'")
            Else
                MensajeError = "No existe el transitario a modificar en la base de datos"
                Return False
            End If
        End If
        ' Later saves then update the row under its current code rather than the one it was loaded
        ' with.
        NTransitarioModificando = NTransitario
        Return True
    End Function
    ''' <summary>
    ''' Leaves NTransitarioModificando untouched, so a new instance keeps its default of 0.
    ''' </summary>
    Private Sub InicializarVariables()
        NTransitario = AsignarCodigo()
        Referencia = ""
        Nombre = ""
    End Sub
    ''' <summary>
    ''' Returns the stored maximum plus one; example: a maximum of 12 gives 13.
    ''' </summary>
    Public Shared Function AsignarCodigo() As Integer
        Dim Datos As DataTable
        Datos = New DataTable
        ConsultaSQL("SELECT MAX(NTransitario) as Maximo FROM Transitarios", Datos)
        ' A non-numeric extracted maximum, as from MAX on an empty table, makes numbering start at
        ' 1.
        If Not IsNumeric(ExtraeCampo(Datos.Rows(0).Item(0))) Then
            Return 1
        Else
            Return (ExtraeCampo(Datos.Rows(0).Item(0)) + 1)
        End If
    End Function
    ''' <summary>
    ''' Returns False for non-numeric input without a query, otherwise whether any row has that
    ''' code.
    ''' </summary>
    Public Shared Function ExisteTransitario(ByVal NTransitario As String) As Boolean
        Dim Datos As DataTable
        Datos = New DataTable
        If IsNumeric(NTransitario) Then
            ConsultaSQL("SELECT NTransitario FROM Transitarios WHERE NTransitario='" & NTransitario & "'", Datos)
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
    ''' Does nothing for non-numeric input; it does not check Embarques before deleting.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NTransitario As String)
        If IsNumeric(NTransitario) Then
            EjecutaSQL("DELETE Transitarios WHERE NTransitario='" & NTransitario & "'")
        End If
    End Sub


    ''' <summary>
    ''' Reports whether any Embarques row uses this code; non-numeric input gives False with no
    ''' query.
    ''' </summary>
    Public Shared Function ExisteTransitarioEnEmbarques(ByVal NTransitario As String) As Boolean
        Dim Datos As DataTable
        Datos = New DataTable
        If IsNumeric(NTransitario) Then
            ConsultaSQL("SELECT NTransitario FROM Embarques WHERE NTransitario='" & NTransitario & "'", Datos)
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
    ''' Returns a new table on each call with code, referencia and nombre of every row, ordered by
    ''' Referencia.
    ''' </summary>
    Public Shared Function CargarTablaTransitarios() As DataTable
        Dim Datos As DataTable
        Datos = New DataTable
        ConsultaSQL("SELECT NTransitario,Referencia,Nombre FROM Transitarios order by Referencia", Datos)
        Return Datos
    End Function
End Class
