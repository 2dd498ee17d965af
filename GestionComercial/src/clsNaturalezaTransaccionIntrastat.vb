''' <summary>
''' Keeps one row of NaturalezasTransaccionesIntrastat in public fields and saves it, with shared
''' helpers for existence, the default code, deletion, use in Facturas and a display table.
''' NNaturalezaTransaccionModificando carries the code as stored: empty for a new record, otherwise
''' the key that Guardar's UPDATE uses, which lets the code itself change. Guardar checks the code
''' length, the name and duplicates. It then confirms that an edited row still exists before
''' clearing any default flag, and only then writes. After a successful save the stored code follows
''' NNaturalezaTransaccion, so later saves update that row.
''' </summary>
Public Class clsNaturalezaTransaccionIntrastat

    Public NNaturalezaTransaccion As String
    ''' <summary>
    ''' Code as held in the database; empty means the record has not been saved, and Guardar will
    ''' insert it.
    ''' </summary>
    Public NNaturalezaTransaccionModificando As String
    Public Nombre As String
    Public Defecto As Boolean


#Region "Propiedades y Metodos Publicos"

    Public Sub New()

        InicializarVariables()

    End Sub


    ''' <summary>
    ''' Loads the row matching the code, with single quotes doubled. When nothing matches, the
    ''' fields are reset and the object is a new record.
    ''' </summary>
    Public Sub New(ByVal CodigoNaturalezaTransaccion As String)

        Dim Dataset As New DataTable
        ConsultaSQL("SELECT NaturalezasTransaccionesIntrastat.* FROM NaturalezasTransaccionesIntrastat " & _
                    "WHERE NNaturalezaTransaccion='" & Replace(CodigoNaturalezaTransaccion, "'", "''") & "'", Dataset, -1)

        If Dataset.Rows.Count > 0 Then

            With Dataset.Rows(0)
                NNaturalezaTransaccion = ExtraeCampo(.Item("NNaturalezaTransaccion"), "", "dd/MM/yy")
                NNaturalezaTransaccionModificando = ExtraeCampo(.Item("NNaturalezaTransaccion"), "", "dd/MM/yy")
                Nombre = ExtraeCampo(.Item("Nombre"), 0, "dd/MM/yy")
                Defecto = ExtraeCampo(.Item("Defecto"), False, "dd/MM/yy")
            End With
        Else
            InicializarVariables()
        End If

    End Sub


    ''' <summary>
    ''' Returns False with MensajeError at the first failed rule. Example: loaded '11' changed to
    ''' '12' checks that '12' is free, ignores row '11' in the name check, then runs UPDATE ...
    ''' WHERE NNaturalezaTransaccion='11' and stores '12' as the new key.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean

        Dim Dataset As New DataSet

        ' Codes are exactly two characters: '11' passes, '1' or '111' fail.
        If NNaturalezaTransaccion.Length <> 2 Then
            MensajeError = "El código introducido no es correcto"
            Return False
        End If


        If Me.Nombre.Trim = "" Then
            'Si hace el alta:
            MensajeError = "Debe introducir un nombre"
            Return False
        End If

        ' Inserts, and edits that change the code, check for another row with the same code. Edits
        ' keeping their code go straight to the name check.
        If NNaturalezaTransaccionModificando = "" OrElse NNaturalezaTransaccion <> NNaturalezaTransaccionModificando Then
            ' Looks for another row already holding the requested code; for an insert the stored
            ' code is empty, so new code '11' is rejected when row '11' exists.
            ConsultaSQL("SELECT NNaturalezaTransaccion FROM NaturalezasTransaccionesIntrastat WHERE NNaturalezaTransaccion='" & Replace(NNaturalezaTransaccion, "'", "''") & "' AND NNaturalezaTransaccion<>'" & Replace(NNaturalezaTransaccionModificando, "'", "''") & "'", Dataset)
            If Dataset.Tables(0).Rows.Count > 0 Then
                MensajeError = "Ya existe una naturaleza de la transaccion con el mismo código"
                Return False
            End If
        End If

        ' The row being edited is left out by its stored code, so saving a record again under its
        ' own name passes; for an insert nothing real is excluded.
        ConsultaSQL("SELECT Nombre FROM NaturalezasTransaccionesIntrastat WHERE Nombre = '" & SqlStr(Me.Nombre.Trim) & "' AND NNaturalezaTransaccion<>'" & Replace(NNaturalezaTransaccionModificando, "'", "''") & "'", Dataset)
        If Dataset.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe una naturaleza de la transaccion con el mismo nombre"
            Return False
        End If


        ' Done before the default reset, so an edit whose row is gone fails without clearing the
        ' default of the other rows; this lets the reset below run with no further condition.
        If NNaturalezaTransaccionModificando <> "" AndAlso Not ExisteNaturalezaTransaccion(NNaturalezaTransaccionModificando) Then
            MensajeError = "No existe la naturaleza de la transaccion a modificar en la base de datos"
            Return False
        End If
        ' Clearing all flags first means the row written next is the only default.
        If Me.Defecto Then
            EjecutaSQL("UPDATE NaturalezasTransaccionesIntrastat SET Defecto='0'", True, Nothing, Nothing)
        End If


        If NNaturalezaTransaccionModificando = "" Then

            'ALTAS 
            EjecutaSQL("INSERT INTO NaturalezasTransaccionesIntrastat (NNaturalezaTransaccion,Nombre,Defecto) VALUES ('" & Replace(NNaturalezaTransaccion, "'", "''") & "','" & SqlStr(Nombre.Trim) &
                        "','" & IIf(Defecto, "1", "0") & "')", True, Nothing, Nothing)
        Else
            'EDICION
            If ExisteNaturalezaTransaccion(NNaturalezaTransaccionModificando) Then
                EjecutaSQL("UPDATE NaturalezasTransaccionesIntrastat SET " &
                        " NNaturalezaTransaccion='" & Replace(NNaturalezaTransaccion, "'", "''") & "'," &
                        " Nombre='" & SqlStr(Me.Nombre.Trim()) & "'," &
                        " Defecto='" & IIf(Me.Defecto, "1", "0") & "' " &
                        " WHERE NNaturalezaTransaccion='" & Replace(NNaturalezaTransaccionModificando, "'", "''") & "'", True, Nothing, Nothing)
            Else
                MensajeError = "No existe la naturaleza de la transaccion a modificar en la base de datos"
                Return False
            End If
        End If

        ' Makes the object count as loaded, so calling Guardar again updates instead of inserting.
        NNaturalezaTransaccionModificando = NNaturalezaTransaccion
        Return True

    End Function


    Public Shared Function ExisteNaturalezaTransaccion(ByVal NNaturalezaTransaccion As String) As Boolean

        Dim Tabla As New DataTable

        ConsultaSQL("SELECT NNaturalezaTransaccion FROM NaturalezasTransaccionesIntrastat " &
                    "WHERE NNaturalezaTransaccion='" & Replace(NNaturalezaTransaccion, "'", "''") & "'", Tabla, -1)

        If Tabla.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Code of the first row flagged Defecto='1', or an empty string when none is flagged.
    ''' </summary>
    Public Shared Function NNaturalezaTransaccionDefecto() As String

        Dim Tabla As New DataTable

        ConsultaSQL("SELECT NNaturalezaTransaccion FROM NaturalezasTransaccionesIntrastat WHERE Defecto='1'", Tabla, -1)

        If Tabla.Rows.Count > 0 Then
            Return ExtraeCampo(Tabla.Rows(0).Item("NNaturalezaTransaccion"), "", "dd/MM/yy")
        Else
            Return ""
        End If

    End Function


    ''' <summary>
    ''' Removes the row by code without checking Facturas; ExisteNaturalezaTransaccionEnFacturas
    ''' reports whether invoices still reference it.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NNaturalezaTransaccion As String)

        EjecutaSQL("DELETE NaturalezasTransaccionesIntrastat WHERE NNaturalezaTransaccion='" & Replace(NNaturalezaTransaccion, "'", "''") & "'", True, Nothing, Nothing)

    End Sub


    Public Shared Function ExisteNaturalezaTransaccionEnFacturas(ByVal NNaturalezaTransaccion As String) As Boolean

        Dim Tabla As New DataTable

        ConsultaSQL("SELECT NNaturalezaTransaccionIntrastat FROM Facturas " &
                    "WHERE NNaturalezaTransaccionIntrastat='" & Replace(NNaturalezaTransaccion, "'", "''") & "'", Tabla, -1)

        Return (Tabla.Rows.Count > 0) 'Si > 0 es porque existe

    End Function


    Public Shared Function CargarTablaNaturalezasTransacciones() As DataTable

        Dim Tabla As New DataTable

        ' Defecto is shown as 'Sí' or 'No'; sorting descending puts the default row first, then
        ' the others by code.
        ConsultaSQL("SELECT NNaturalezaTransaccion,Nombre,CASE Defecto WHEN '1' THEN 'Sí' ELSE 'No' END as Defecto " &
                    "FROM NaturalezasTransaccionesIntrastat order by Defecto DESC, NNaturalezaTransaccion", Tabla, -1)

        Return Tabla

    End Function

#End Region

#Region "Propiedades y Metodos Privados"

    '****************************************
    '* Inicializa las Variables
    Private Sub InicializarVariables()

        NNaturalezaTransaccion = ""
        NNaturalezaTransaccionModificando = ""
        Nombre = ""
        Defecto = False

    End Sub


#End Region

End Class
