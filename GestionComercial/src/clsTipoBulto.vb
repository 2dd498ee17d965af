' Manages the package types for outgoing shipments, which are stored in TiposBultosSalidas. An
' instance loads one row by its code, is edited through its public fields and is written back by
' Guardar. The shared methods answer lookups against the same table. NTipoBultoModificando holds
' the code of the stored row the instance mirrors: zero makes Guardar insert, and a positive value
' makes it update that row even after NTipoBulto has been changed. New codes come from
' AsignarCodigo as one more than the current maximum.
Imports System.Data.SqlClient

Public Class clsTipoBulto
    Public NTipoBulto As Integer
    ''' <summary>
    ''' Code of the row this instance was loaded from or last saved as. It is the WHERE key for
    ''' updates and the row excluded from the duplicate checks. It stays at zero after the
    ''' parameterless constructor or a failed load, which makes Guardar insert.
    ''' </summary>
    Public NTipoBultoModificando As Integer
    Public Referencia As String
    Public Nombre As String
    Public Alto As Decimal
    Public Ancho As Decimal
    Public Profundo As Decimal
    Public Defecto As Boolean

    Sub New()
        InicializarVariables()
    End Sub

    ''' <summary>
    ''' Loads the row whose code equals CodigoTipoBulto. A non-numeric code, or one with no row,
    ''' leaves the instance as a fresh unsaved type, just as the parameterless constructor does.
    ''' </summary>
    Sub New(ByVal CodigoTipoBulto As String)
        If IsNumeric(CodigoTipoBulto) Then
            Dim dtTipoBulto As New DataTable
            Call ConsultaSQL("SELECT TiposBultosSalidas.* FROM TiposBultosSalidas " & _
                             "WHERE NTipoBulto='" & CodigoTipoBulto & "'", dtTipoBulto, -1)
            If dtTipoBulto.Rows.Count > 0 Then
                Dim drTipoBulto As DataRow = dtTipoBulto.Rows(0)
                NTipoBulto = ExtraeCampo(drTipoBulto("NTipoBulto"), 0, "dd/MM/yy")
                ' Both codes start equal, so Guardar updates this same row unless NTipoBulto is
                ' edited.
                NTipoBultoModificando = ExtraeCampo(drTipoBulto("NTipoBulto"), 0, "dd/MM/yy")
                Referencia = ExtraeCampo(drTipoBulto("Referencia"), "", "dd/MM/yy")
                Nombre = ExtraeCampo(drTipoBulto("Nombre"), 0, "dd/MM/yy")
                Alto = ExtraeCampo(drTipoBulto("Alto"), 0, "dd/MM/yy")
                Ancho = ExtraeCampo(drTipoBulto("Ancho"), 0, "dd/MM/yy")
                Profundo = ExtraeCampo(drTipoBulto("Profundo"), 0, "dd/MM/yy")
                Defecto = ExtraeCampo(drTipoBulto("Defecto"), False, "dd/MM/yy")
            Else
                InicializarVariables()
            End If
        Else
            InicializarVariables()
        End If
    End Sub

    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean
        Dim ds As New DataSet
        ' A non-positive code is rejected only for an existing row, because for a new one the code
        ' is replaced by AsignarCodigo anyway.
        If NTipoBulto <= 0 And NTipoBultoModificando > 0 Then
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

        ' Reference and name must be unique among the other rows. The edited row is excluded by
        ' its stored code, and for an unsaved instance the comparison with 0 excludes nothing,
        ' since assigned codes start at 1.
        ConsultaSQL("SELECT Referencia FROM TiposBultosSalidas WHERE Referencia = '" & SqlStr(Referencia.Trim) & _
                    "' AND NTipoBulto<>'" & NTipoBultoModificando & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe un tipo de bulto con la misma referencia"
            Return False
        End If

        ConsultaSQL("SELECT Nombre FROM TiposBultosSalidas WHERE Nombre = '" & SqlStr(Nombre.Trim) & _
                    "' AND NTipoBulto<>'" & NTipoBultoModificando & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe un tipo de bulto con el mismo nombre"
            Return False
        End If

        If NTipoBultoModificando <= 0 Then
            ' Any code typed into NTipoBulto is discarded for new rows; with a current maximum of
            ' 7, for example, the row is inserted as 8.
            NTipoBulto = AsignarCodigo()
            EjecutaSQL("INSERT INTO TiposBultosSalidas " & _
                       "(NTipoBulto,Referencia,Nombre,Alto,Ancho,Profundo,Defecto) " & _
                       "VALUES ('" & NTipoBulto & "','" & SqlStr(Referencia.Trim) & "','" & SqlStr(Nombre.Trim) & "','" & _
                       Str(Alto) & "','" & Str(Ancho) & "','" & Str(Profundo) & "','" & IIf(Defecto, "1", "0") & "')", True, Nothing, Nothing)

        Else
            ' The code may be changed only to a value that no other row already holds.
            If NTipoBulto <> NTipoBultoModificando AndAlso ExisteTipoBulto(NTipoBulto) Then
                MensajeError = "Ya existe un tipo de bulto con el mismo código"
                Return False
            End If
            If ExisteTipoBulto(NTipoBultoModificando) Then
                EjecutaSQL("UPDATE TiposBultosSalidas SET " & _
                           " NTipoBulto='" & NTipoBulto & "'," & _
                           " Referencia='" & SqlStr(Referencia.Trim) & "'," & _
                           " Nombre='" & SqlStr(Nombre.Trim) & "'," & _
                           " Alto='" & Str(Alto) & "'," & _
                           " Ancho='" & Str(Ancho) & "'," & _
                           " Profundo='" & Str(Profundo) & "'," & _
                           " Defecto='" & IIf(Defecto, "1", "0") & "' " & _
                           " WHERE NTipoBulto='" & NTipoBultoModificando & "'", True, Nothing, Nothing)
            Else
                MensajeError = "No existe el tipo de bulto a modificar en la base de datos"
                Return False
            End If

        End If
        ' Once this row is written with Defecto='1', every other row is cleared, so at most one type
        ' stays the default.
        If Defecto Then
            EjecutaSQL("UPDATE TiposBultosSalidas SET Defecto='0' WHERE NTipoBulto<>'" & NTipoBulto & "'", True, Nothing, Nothing)
        End If
        ' Later calls now update the row just written instead of inserting another.
        NTipoBultoModificando = NTipoBulto
        Return True
    End Function

    Private Sub InicializarVariables()
        ' Only a suggested code; NTipoBultoModificando is left as it is, so the instance still
        ' counts as unsaved.
        NTipoBulto = AsignarCodigo()
        Referencia = ""
        Nombre = ""
        Alto = Nothing
        Ancho = Nothing
        Profundo = Nothing
        Defecto = False
    End Sub

    Public Shared Function AsignarCodigo() As Integer
        Dim dt As New DataTable
        Call ConsultaSQL("SELECT MAX(NTipoBulto) as Maximo FROM TiposBultosSalidas", dt, -1)
        ' An empty table yields a NULL maximum, which is not numeric, so numbering starts at 1.
        If Not IsNumeric(ExtraeCampo(dt.Rows(0).Item(0), "", "dd/MM/yy")) Then
            Return 1
        Else
            Return ExtraeCampo(dt.Rows(0).Item(0), "", "dd/MM/yy") + 1
        End If
    End Function

    Public Shared Function ExisteTipoBulto(ByVal NTipoBulto As String) As Boolean
        Dim dtTipoBulto As New DataTable
        If IsNumeric(NTipoBulto) Then
            Call ConsultaSQL("SELECT NTipoBulto FROM TiposBultosSalidas " & _
                             "WHERE NTipoBulto='" & NTipoBulto & "'", dtTipoBulto, -1)
            If dtTipoBulto.Rows.Count > 0 Then
                Return True
            End If
        End If
        Return False
    End Function

    ''' <summary>
    ''' Returns the code of the first row flagged as default, or 0 when no row is flagged.
    ''' </summary>
    Public Shared Function NTipoBultoDefecto() As Integer
        Dim dtTipoBulto As New DataTable
        Call ConsultaSQL("SELECT NTipoBulto FROM TiposBultosSalidas " & _
                         "WHERE Defecto='1'", dtTipoBulto, -1)
        If dtTipoBulto.Rows.Count > 0 Then
            Return ExtraeCampo(dtTipoBulto.Rows(0).Item("NTipoBulto"), 0, "dd/MM/yy")
        End If
        Return 0
    End Function

    ''' <summary>
    ''' Deletes only when the code is numeric, and it does not look at
    ''' DetallePreparacionPedidosBultos, which is the table ExisteTipoBultoEnPreparacion queries.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NTipoBulto As String)
        If IsNumeric(NTipoBulto) Then
            EjecutaSQL("DELETE TiposBultosSalidas WHERE NTipoBulto='" & NTipoBulto & "'", True, Nothing, Nothing)
        End If
    End Sub

    Public Shared Function ExisteTipoBultoEnPreparacion(ByVal NTipoBulto As String) As Boolean
        Dim dt As New DataTable
        If IsNumeric(NTipoBulto) Then
            Call ConsultaSQL("SELECT NTipoBulto FROM DetallePreparacionPedidosBultos WHERE NTipoBulto='" & NTipoBulto & "'", dt, -1)
            If dt.Rows.Count > 0 Then
                Return True
            End If
        End If
        Return False
    End Function

    Public Shared Function CargarTablaTiposBultos() As DataTable
        Dim dt As New DataTable
        ' Defecto is returned as the text Sí or No for display, and the sort puts the default type
        ' first and orders the rest by reference.
        Call ConsultaSQL("SELECT NTipoBulto,Referencia,Nombre,CASE Defecto WHEN '1' THEN 'Sí' ELSE 'No' END as Defecto FROM TiposBultosSalidas order by Defecto DESC, Referencia", dt, -1)
        Return dt
    End Function

End Class
