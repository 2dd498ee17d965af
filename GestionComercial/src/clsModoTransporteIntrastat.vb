''' <summary>
''' Keeps one row of ModosTransporteIntrastat in public fields and saves it, with shared helpers to
''' test for a code, find the default, delete, check use in Facturas and fill a grid.
''' NModoTransporteModificando holds the code as stored; it is empty for a record not yet saved, and
''' Guardar uses it to choose between INSERT and UPDATE and to locate the row. Validation and
''' duplicate checks all run before anything is written. A successful Guardar turns a new object
''' into a loaded one by copying the current code into NModoTransporteModificando.
''' </summary>
Public Class clsModoTransporteIntrastat

    Public NModoTransporte As String
    ''' <summary>
    ''' Stored code of the loaded row; empty means insert. Lets NModoTransporte be changed while the
    ''' UPDATE still targets the old row.
    ''' </summary>
    Public NModoTransporteModificando As String
    Public Nombre As String
    Public Defecto As Boolean


#Region "Propiedades y Metodos Publicos"

    Public Sub New()

        InicializarVariables()

    End Sub


    ''' <summary>
    ''' Reads the row for the given code, doubling single quotes inside the literal. If no row
    ''' matches, every field is reset and the object behaves as a new record.
    ''' </summary>
    Public Sub New(ByVal CodigoModoTransporte As String)

        Dim Dataset As New DataTable
        ConsultaSQL("SELECT ModosTransporteIntrastat.* FROM ModosTransporteIntrastat " & _
                    "WHERE NModoTransporte='" & Replace(CodigoModoTransporte, "'", "''") & "'", Dataset, -1)

        If Dataset.Rows.Count > 0 Then

            With Dataset.Rows(0)
                NModoTransporte = ExtraeCampo(.Item("NModoTransporte"), "", "dd/MM/yy")
                NModoTransporteModificando = ExtraeCampo(.Item("NModoTransporte"), "", "dd/MM/yy")
                Nombre = ExtraeCampo(.Item("Nombre"), 0, "dd/MM/yy")
                Defecto = ExtraeCampo(.Item("Defecto"), False, "dd/MM/yy")
            End With
        Else
            InicializarVariables()
        End If

    End Sub


    ''' <summary>
    ''' Gives False and a message on the first failed rule; on success the row is inserted or
    ''' updated and True is returned.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean

        Dim Dataset As New DataSet

        ' Codes are exactly one character: '3' passes, '' or '31' fail.
        If NModoTransporte.Length <> 1 Then
            MensajeError = "El código introducido no es correcto"
            Return False
        End If


        If Me.Nombre.Trim = "" Then
            'Si hace el alta:
            MensajeError = "Debe introducir un nombre"
            Return False
        End If

        ' The duplicate code check runs for inserts and whenever the code differs from the loaded one.
        If NModoTransporteModificando = "" OrElse NModoTransporte <> NModoTransporteModificando Then
            ConsultaSQL("SELECT NModoTransporte FROM ModosTransporteIntrastat WHERE NModoTransporte='" & Replace(NModoTransporte, "'", "''") & "'", Dataset)
            If Dataset.Tables(0).Rows.Count > 0 Then
                MensajeError = "Ya existe un modo de transporte con el mismo código"
                Return False
            End If
        End If

        ' The row being edited is excluded by its stored code, so re-saving a record with its own
        ' name passes; for an insert the stored code is empty and no real row is excluded.
        ConsultaSQL("SELECT Nombre FROM ModosTransporteIntrastat WHERE Nombre = '" & SqlStr(Me.Nombre.Trim) & "' AND NModoTransporte<>'" & Replace(NModoTransporteModificando, "'", "''") & "'", Dataset)
        If Dataset.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe un modo de transporte con el mismo nombre"
            Return False
        End If


        ' Resetting all flags before writing keeps a single default row. The reset is skipped when
        ' an edit targets a row that no longer exists, since Guardar then fails without writing.
        If Me.Defecto AndAlso (NModoTransporteModificando = "" OrElse ExisteModoTransporte(NModoTransporteModificando)) Then
            EjecutaSQL("UPDATE ModosTransporteIntrastat SET Defecto='0'", True, Nothing, Nothing)
        End If


        If NModoTransporteModificando = "" Then

            'ALTAS 
            EjecutaSQL("INSERT INTO ModosTransporteIntrastat (NModoTransporte,Nombre,Defecto) VALUES ('" & Replace(NModoTransporte, "'", "''") & "','" & SqlStr(Nombre.Trim) &
                        "','" & IIf(Defecto, "1", "0") & "')", True, Nothing, Nothing)
        Else
            'EDICION
            If ExisteModoTransporte(NModoTransporteModificando) Then
                ' Can rewrite the code itself: e.g. loaded '1' changed to '3' becomes UPDATE ...
                ' SET NModoTransporte='3' ... WHERE NModoTransporte='1'.
                EjecutaSQL("UPDATE ModosTransporteIntrastat SET " &
                        " NModoTransporte='" & Replace(NModoTransporte, "'", "''") & "'," &
                        " Nombre='" & SqlStr(Me.Nombre.Trim()) & "'," &
                        " Defecto='" & IIf(Me.Defecto, "1", "0") & "' " &
                        " WHERE NModoTransporte='" & Replace(NModoTransporteModificando, "'", "''") & "'", True, Nothing, Nothing)
            Else
                MensajeError = "No existe el modo de transporte a modificar en la base de datos"
                Return False
            End If
        End If

        ' After this, a repeated Guardar follows the edit path against the row just written.
        NModoTransporteModificando = NModoTransporte
        Return True

    End Function


    Public Shared Function ExisteModoTransporte(ByVal NModoTransporte As String) As Boolean

        Dim Tabla As New DataTable

        ConsultaSQL("SELECT NModoTransporte FROM ModosTransporteIntrastat " &
                    "WHERE NModoTransporte='" & Replace(NModoTransporte, "'", "''") & "'", Tabla, -1)

        If Tabla.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' First row with Defecto='1', or empty string when none; Guardar keeps at most one such row.
    ''' </summary>
    Public Shared Function NModoTransporteDefecto() As String

        Dim Tabla As New DataTable

        ConsultaSQL("SELECT NModoTransporte FROM ModosTransporteIntrastat WHERE Defecto='1'", Tabla, -1)

        If Tabla.Rows.Count > 0 Then
            Return ExtraeCampo(Tabla.Rows(0).Item("NModoTransporte"), "", "dd/MM/yy")
        Else
            Return ""
        End If

    End Function


    ''' <summary>
    ''' No check against Facturas is made here; ExisteModoTransporteEnFacturas answers that
    ''' separately.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NModoTransporte As String)

        EjecutaSQL("DELETE ModosTransporteIntrastat WHERE NModoTransporte='" & Replace(NModoTransporte, "'", "''") & "'", True, Nothing, Nothing)

    End Sub


    Public Shared Function ExisteModoTransporteEnFacturas(ByVal NModoTransporte As String) As Boolean

        Dim Tabla As New DataTable

        ConsultaSQL("SELECT NModoTransporteIntrastat FROM Facturas " &
                    "WHERE NModoTransporteIntrastat='" & Replace(NModoTransporte, "'", "''") & "'", Tabla, -1)

        Return (Tabla.Rows.Count > 0) 'Si > 0 es porque existe

    End Function


    Public Shared Function CargarTablaModosTransporte() As DataTable

        Dim Tabla As New DataTable

        ' Defecto becomes 'Sí'/'No' for display; ordering by it descending puts the default first,
        ' then codes in order.
        ConsultaSQL("SELECT NModoTransporte,Nombre,CASE Defecto WHEN '1' THEN 'Sí' ELSE 'No' END as Defecto " &
                    "FROM ModosTransporteIntrastat order by Defecto DESC, NModoTransporte", Tabla, -1)

        Return Tabla

    End Function

#End Region

#Region "Propiedades y Metodos Privados"

    '****************************************
    '* Inicializa las Variables
    Private Sub InicializarVariables()

        NModoTransporte = ""
        NModoTransporteModificando = ""
        Nombre = ""
        Defecto = False

    End Sub


#End Region

End Class
