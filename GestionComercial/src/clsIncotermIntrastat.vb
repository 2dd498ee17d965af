''' <summary>
''' Keeps one row of IncotermsIntrastat in public fields and writes it back, with shared helpers for
''' lookups, deletion, the default code and a grid table. An instance is either new (built empty, or
''' built from a code with no row) or loaded. NIncotermModificando holds the code as it sits in the
''' database, which tells Guardar whether to insert or update and which row to target. Guardar
''' validates, checks duplicates, clears the other default flags when needed and then writes. On
''' success it copies NIncoterm into NIncotermModificando, so a later call updates the same row.
''' </summary>
Public Class clsIncotermIntrastat

    Public NIncoterm As String
    ''' <summary>
    ''' Code of the row as stored, or empty for a record not yet saved; kept apart from NIncoterm so
    ''' the code itself can be edited and the UPDATE still finds the old row.
    ''' </summary>
    Public NIncotermModificando As String
    Public Nombre As String
    Public Defecto As Boolean


#Region "Propiedades y Metodos Publicos"

    Public Sub New()

        InicializarVariables()

    End Sub


    ''' <summary>
    ''' Loads the row with the given code; single quotes are doubled so the SQL literal stays intact
    ''' (O'X becomes O''X). With no matching row the object is left as a new, empty record, so
    ''' Guardar would insert it.
    ''' </summary>
    Public Sub New(ByVal CodigoIncoterm As String)

        Dim Dataset As New DataTable
        ConsultaSQL("SELECT IncotermsIntrastat.* FROM IncotermsIntrastat " & _
                    "WHERE NIncoterm='" & Replace(CodigoIncoterm, "'", "''") & "'", Dataset, -1)

        If Dataset.Rows.Count > 0 Then

            With Dataset.Rows(0)
                NIncoterm = ExtraeCampo(.Item("NIncoterm"), "", "dd/MM/yy")
                ' Both fields start from the stored code and only differ once the caller edits
                ' NIncoterm.
                NIncotermModificando = ExtraeCampo(.Item("NIncoterm"), "", "dd/MM/yy")
                Nombre = ExtraeCampo(.Item("Nombre"), 0, "dd/MM/yy")
                Defecto = ExtraeCampo(.Item("Defecto"), False, "dd/MM/yy")
            End With
        Else
            InicializarVariables()
        End If

    End Sub


    ''' <summary>
    ''' Returns False with MensajeError set at the first failed check. Example: loaded 'FOB' changed
    ''' to 'CIF' checks that 'CIF' is free, ignores row 'FOB' in the name check, runs UPDATE ...
    ''' WHERE NIncoterm='FOB', then NIncotermModificando becomes 'CIF'.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean

        Dim Dataset As New DataSet

        ' The code must be exactly three characters: 'FOB' passes, 'FO' or 'FOBX' are rejected.
        If NIncoterm.Length <> 3 Then
            MensajeError = "El código introducido no es correcto"
            Return False
        End If


        If Me.Nombre.Trim = "" Then
            'Si hace el alta:
            MensajeError = "Debe introducir un nombre"
            Return False
        End If

        ' An empty NIncotermModificando means an insert, so the code must not exist yet. Edits
        ' that change the code check it too.
        If NIncotermModificando = "" OrElse NIncoterm <> NIncotermModificando Then
            ConsultaSQL("SELECT NIncoterm FROM IncotermsIntrastat WHERE NIncoterm='" & Replace(NIncoterm, "'", "''") & "'", Dataset)
            If Dataset.Tables(0).Rows.Count > 0 Then
                MensajeError = "Ya existe un incoterm con el mismo código"
                Return False
            End If
        End If

        ' The row with the loaded code is excluded, so saving a record again with an unchanged name
        ' is not rejected as a duplicate.
        ConsultaSQL("SELECT Nombre FROM IncotermsIntrastat WHERE Nombre = '" & SqlStr(Me.Nombre.Trim) & "' AND NIncoterm<>'" & Replace(NIncotermModificando, "'", "''") & "'", Dataset)
        If Dataset.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe un incoterm con el mismo nombre"
            Return False
        End If


        ' Clearing every flag before the write leaves the saved row as the only default. The
        ' existence check keeps an edit whose row is gone from wiping the current default just
        ' before Guardar returns False.
        If Me.Defecto AndAlso (NIncotermModificando = "" OrElse ExisteIncoterm(NIncotermModificando)) Then
            EjecutaSQL("UPDATE IncotermsIntrastat SET Defecto='0'", True, Nothing, Nothing)
        End If


        If NIncotermModificando = "" Then

            'ALTAS 
            EjecutaSQL("INSERT INTO IncotermsIntrastat (NIncoterm,Nombre,Defecto) VALUES ('" & Replace(NIncoterm, "'", "''") & "','" & SqlStr(Nombre.Trim) &
                        "','" & IIf(Defecto, "1", "0") & "')", True, Nothing, Nothing)
        Else
            'EDICION
            If ExisteIncoterm(NIncotermModificando) Then
                EjecutaSQL("UPDATE IncotermsIntrastat SET " &
                        " NIncoterm='" & Replace(NIncoterm, "'", "''") & "'," &
                        " Nombre='" & SqlStr(Me.Nombre.Trim()) & "'," &
                        " Defecto='" & IIf(Me.Defecto, "1", "0") & "' " &
                        " WHERE NIncoterm='" & Replace(NIncotermModificando, "'", "''") & "'", True, Nothing, Nothing)
            Else
                MensajeError = "No existe el incoterm a modificar en la base de datos"
                Return False
            End If
        End If

        ' From here the object counts as loaded, so a second Guardar updates this row instead of
        ' inserting it again.
        NIncotermModificando = NIncoterm
        Return True

    End Function


    Public Shared Function ExisteIncoterm(ByVal NIncoterm As String) As Boolean

        Dim Tabla As New DataTable

        ConsultaSQL("SELECT NIncoterm FROM IncotermsIntrastat " &
                    "WHERE NIncoterm='" & Replace(NIncoterm, "'", "''") & "'", Tabla, -1)

        If Tabla.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Returns the code of the first row flagged Defecto='1', or an empty string when no row is
    ''' flagged.
    ''' </summary>
    Public Shared Function NIncotermDefecto() As String

        Dim Tabla As New DataTable

        ConsultaSQL("SELECT NIncoterm FROM IncotermsIntrastat WHERE Defecto='1'", Tabla, -1)

        If Tabla.Rows.Count > 0 Then
            Return ExtraeCampo(Tabla.Rows(0).Item("NIncoterm"), "", "dd/MM/yy")
        Else
            Return ""
        End If

    End Function


    ''' <summary>
    ''' Deletes without looking at Facturas; ExisteIncotermEnFacturas tells whether invoices still
    ''' use the code.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NIncoterm As String)

        EjecutaSQL("DELETE IncotermsIntrastat WHERE NIncoterm='" & Replace(NIncoterm, "'", "''") & "'", True, Nothing, Nothing)

    End Sub


    Public Shared Function ExisteIncotermEnFacturas(ByVal NIncoterm As String) As Boolean

        Dim Tabla As New DataTable

        ConsultaSQL("SELECT NIncotermIntrastat FROM Facturas " &
                    "WHERE NIncotermIntrastat='" & Replace(NIncoterm, "'", "''") & "'", Tabla, -1)

        Return (Tabla.Rows.Count > 0) 'Si > 0 es porque existe

    End Function


    Public Shared Function CargarTablaIncoterms() As DataTable

        Dim Tabla As New DataTable

        ' Defecto is shown as 'Sí' or 'No'; sorting it descending lists the default row first,
        ' then the rest by code.
        ConsultaSQL("SELECT NIncoterm,Nombre,CASE Defecto WHEN '1' THEN 'Sí' ELSE 'No' END as Defecto " &
                    "FROM IncotermsIntrastat order by Defecto DESC, NIncoterm", Tabla, -1)

        Return Tabla

    End Function

#End Region

#Region "Propiedades y Metodos Privados"

    '****************************************
    '* Inicializa las Variables
    Private Sub InicializarVariables()

        NIncoterm = ""
        NIncotermModificando = ""
        Nombre = ""
        Defecto = False

    End Sub


#End Region

End Class
