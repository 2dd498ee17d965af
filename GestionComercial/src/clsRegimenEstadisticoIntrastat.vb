''' <summary>
''' Manages the RegimenesEstadisticosIntrastat table, where a statistical regime is identified by a
''' one-character code together with its type, stored as the enum's numeric value. Instances are
''' loaded by code and type or created empty, edited through public fields, and saved with Guardar.
''' Guardar uses NRegimenModificando and the private TipoModificando to remember the key the row was
''' loaded or last saved under. Code uniqueness, name uniqueness and the default flag are all
''' enforced per type, so Introduccion and Expedicion can reuse the same code. Shared members cover
''' lookups, deletion, invoice usage checks and the tables used for listings.
''' </summary>
Public Class clsRegimenEstadisticoIntrastat
    Enum TiposRegimenesEstadisticos
        Introduccion = 1
        Expedicion = 2
    End Enum
    Public NRegimen As String
    Public NRegimenModificando As String
    Public Nombre As String
    Public Tipo As TiposRegimenesEstadisticos
    Public Defecto As Boolean
    ''' <summary>
    ''' Nothing for a record not yet saved; otherwise the type of the stored row, kept apart because
    ''' Tipo itself may change before saving.
    ''' </summary>
    Private TipoModificando As Nullable(Of TiposRegimenesEstadisticos)
    Public Sub New()
        Call InicializarVariables()
    End Sub
    ''' <summary>
    ''' Both code and type are needed to find the row; if none matches, the object falls back to the
    ''' empty state and will be inserted on save.
    ''' </summary>
    Public Sub New(ByVal CodigoRegimen As String, ByVal NTipo As TiposRegimenesEstadisticos)
        Dim tbl As New DataTable
        ConsultaSQL("SELECT RegimenesEstadisticosIntrastat.* FROM RegimenesEstadisticosIntrastat WHERE NRegimen='" & SqlStr(CodigoRegimen) & "' AND Tipo='" & NTipo & "'", tbl, -1)
        If tbl.Rows.Count > 0 Then
            With tbl.Rows(0)
                NRegimen = ExtraeCampo(.Item("NRegimen"), "", "dd/MM/yy")
                NRegimenModificando = ExtraeCampo(.Item("NRegimen"), "", "dd/MM/yy")
                Nombre = ExtraeCampo(.Item("Nombre"), 0, "dd/MM/yy")
                Tipo = ExtraeCampo(.Item("Tipo"), TiposRegimenesEstadisticos.Expedicion, "dd/MM/yy")
                TipoModificando = Tipo
                Defecto = ExtraeCampo(.Item("Defecto"), False, "dd/MM/yy")
            End With
        Else
            Call InicializarVariables()
        End If
    End Sub
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean
        Dim ds As New DataSet
        ' For a new record TipoModificando is Nothing, so the current Tipo stands in as the
        ' original; e.g. a new code "A" of type Expedicion gives TipoOriginal 2.
        Dim TipoOriginal As TiposRegimenesEstadisticos = TipoModificando.GetValueOrDefault(Tipo)
        ' The code must be a single character, so "A" passes while "" or "AB" fail.
        If NRegimen.Length <> 1 Then
            MensajeError = "El código introducido no es correcto"
            Return False
        End If
        If Nombre.Trim = "" Then
            MensajeError = "Debe introducir un nombre"
            Return False
        End If
        ' Duplicate codes are checked within the same type, excluding the record's original row.
        ' This check runs for both new and edited records.
        ConsultaSQL("SELECT NRegimen FROM RegimenesEstadisticosIntrastat WHERE NRegimen='" & SqlStr(NRegimen) & "' AND NOT (NRegimen='" & SqlStr(NRegimenModificando) & "' AND Tipo='" & TipoOriginal & "') AND Tipo='" & Tipo & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe un régimen estadístico con el mismo código para el tipo seleccionado"
            Return False
        End If
        ' Names need only be unique within the selected type, and rows carrying the original code
        ' are skipped so that keeping the name on an edit passes.
        ConsultaSQL("SELECT Nombre FROM RegimenesEstadisticosIntrastat WHERE Nombre = '" & SqlStr(Nombre.Trim) & "' AND NRegimen<>'" & SqlStr(NRegimenModificando) & "' AND Tipo='" & Tipo & "'", ds)
        If ds.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe un régimen estadístico con el mismo nombre"
            Return False
        End If
        ' Checked before any default is cleared, so a vanished original row ends the save without
        ' modifying other rows.
        If NRegimenModificando <> "" AndAlso Not ExisteRegimen(NRegimenModificando, TipoOriginal) Then
            MensajeError = "No existe el régimen estadístico a modificar en la base de datos"
            Return False
        End If
        If Defecto Then
            ' Only rows of the same type lose their default flag, so each type keeps its own
            ' single default regime.
            EjecutaSQL("UPDATE RegimenesEstadisticosIntrastat SET Defecto='0' WHERE Tipo='" & Tipo & "'", True, Nothing, Nothing)
        End If
        If NRegimenModificando = "" Then
            EjecutaSQL("INSERT INTO RegimenesEstadisticosIntrastat (NRegimen,Nombre,Tipo,Defecto) VALUES ('" & SqlStr(NRegimen) & "','" & SqlStr(Nombre.Trim) & "','" & Tipo & "','" & IIf(Defecto, "1", "0") & "')", True, Nothing, Nothing)
        Else
            ' The row is located by the original code and the original Tipo, so Tipo is part of the
            ' key being updated.
            If ExisteRegimen(NRegimenModificando, TipoOriginal) Then
                EjecutaSQL("UPDATE RegimenesEstadisticosIntrastat SET " & _
                                 " NRegimen='" & SqlStr(NRegimen) & "'," & _
                                 " Nombre='" & SqlStr(Nombre.Trim) & "'," & _
                                 " Tipo='" & Tipo & "'," & _
                                 " Defecto='" & IIf(Defecto, "1", "0") & "' " & _
                            " WHERE NRegimen='" & SqlStr(NRegimenModificando) & "' AND Tipo='" & TipoOriginal & "'", True, Nothing, Nothing)
            Else
                MensajeError = "No existe el régimen estadístico a modificar en la base de datos"
                Return False
            End If
        End If
        ' Both key parts are refreshed after a successful save, so the next Guardar updates the
        ' row now stored under the new code and type.
        NRegimenModificando = NRegimen
        TipoModificando = Tipo
        Return True
    End Function
    Private Sub InicializarVariables()
        NRegimen = ""
        NRegimenModificando = ""
        Nombre = ""
        ' Leaving TipoModificando empty marks the object as unsaved for the fallback in Guardar;
        ' new records start as Expedicion.
        TipoModificando = Nothing
        Tipo = TiposRegimenesEstadisticos.Expedicion
        Defecto = False
    End Sub
    Public Shared Function ExisteRegimen(ByVal NRegimen As String, ByVal Tipo As TiposRegimenesEstadisticos) As Boolean
        Dim tbl As New DataTable
        ConsultaSQL("SELECT NRegimen FROM RegimenesEstadisticosIntrastat WHERE NRegimen='" & SqlStr(NRegimen) & "' AND Tipo='" & Tipo & "'", tbl, -1)
        If tbl.Rows.Count > 0 Then Return True Else Return False
    End Function
    Public Shared Function NRegimenDefecto(ByVal Tipo As TiposRegimenesEstadisticos) As String
        Dim tbl As New DataTable
        ConsultaSQL("SELECT NRegimen FROM RegimenesEstadisticosIntrastat WHERE Defecto='1' AND Tipo='" & Tipo & "'", tbl, -1)
        ' Yields the first flagged code of the given type, or the value 0 converted to text when
        ' that type has no default.
        If tbl.Rows.Count > 0 Then Return ExtraeCampo(tbl.Rows(0).Item("NRegimen"), 0, "dd/MM/yy") Else Return 0
    End Function
    Public Shared Sub Eliminar(ByVal NRegimen As String, ByVal Tipo As TiposRegimenesEstadisticos)
        EjecutaSQL("DELETE RegimenesEstadisticosIntrastat WHERE NRegimen='" & SqlStr(NRegimen) & "' AND Tipo='" & Tipo & "'", True, Nothing, Nothing)
    End Sub
    ''' <summary>
    ''' Unlike the other lookups, this invoice check matches the code alone, without the type.
    ''' </summary>
    Public Shared Function ExisteRegimenEnFacturas(ByVal NRegimen As String) As Boolean
        Dim tbl As New DataTable
        ConsultaSQL("SELECT NRegimenEstadisticoIntrastat FROM Facturas WHERE NRegimenEstadisticoIntrastat='" & SqlStr(NRegimen) & "'", tbl, -1)
        If tbl.Rows.Count > 0 Then Return True Else Return False
    End Function
    Public Shared Function CargarTablaRegimenes() As DataTable
        Dim tbl As New DataTable
        ' The CASE turns the stored numeric types back into labels, and rows are sorted default
        ' first, then by type and code.
        ConsultaSQL("SELECT NRegimen,CASE Tipo WHEN '" & TiposRegimenesEstadisticos.Expedicion & "' THEN 'Expedición' WHEN '" & TiposRegimenesEstadisticos.Introduccion & "' THEN 'Introducción' END AS Tipo,Nombre,CASE Defecto WHEN '1' THEN 'Sí' ELSE 'No' END as Defecto FROM RegimenesEstadisticosIntrastat order by Defecto DESC, Tipo, NRegimen", tbl, -1)
        Return tbl
    End Function
    ''' <summary>
    ''' Builds the type choices in memory rather than from the database, with Expedicion listed
    ''' before Introduccion and NTipo holding each enum's integer value.
    ''' </summary>
    Public Shared Function CargarTablaTiposRegimenes() As DataTable
        Dim tbl As New DataTable
        tbl.Columns.Add("NTipo", GetType(Integer))
        tbl.Columns.Add("Nombre", GetType(String))
        Dim fila As DataRow
        fila = tbl.NewRow
        fila("NTipo") = TiposRegimenesEstadisticos.Expedicion
        fila("Nombre") = "Expedición"
        tbl.Rows.Add(fila)
        fila = tbl.NewRow
        fila("NTipo") = TiposRegimenesEstadisticos.Introduccion
        fila("Nombre") = "Introducción"
        tbl.Rows.Add(fila)
        Return tbl
    End Function
End Class
