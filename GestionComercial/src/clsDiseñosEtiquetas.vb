' Stores label designs, each a header row in DiseñosEtiquetas plus detail lines in
' DetalleDiseñoEtiquetas that hold report bytes, template bytes and a printer name, and prints
' labels from them with Crystal Reports. An instance loads a design by code, reference or name,
' and Guardar validates it and writes it back, taking the detail lines from the grid in
' TablaDocumentos2. Shared "buffer" routines query the database and append rows to queue tables on
' Aplicacion; for articles they also keep technical-sheet and image rows keyed by article. The
' print routines copy a queue into a fresh dsAplicacion, load a detail line's report through
' CargarDiseñoImpresion, write its template into the per-user printer registry key through
' GuardarPlantillaRegistro, print one copy, and clear the tables they were given. The PDF routines
' hand a file to an external program instead.
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing
Imports System.Diagnostics.Process
Imports System.IO
Imports CrystalDecisions.Shared

Public Class clsDiseñosEtiquetas

    ''' <summary>
    ''' Code of the design. It comes from the database on load and from AsignarCodigo for a blank
    ''' instance, and Guardar replaces it again with AsignarCodigo when the design is new. The code
    ''' proposed at construction is therefore not necessarily the one that ends up stored.
    ''' </summary>
    Public NDiseño As Integer
    ''' <summary>
    ''' Code as it exists in the database. It stays at zero, the Integer default, until the design
    ''' is saved, and Guardar reads zero as "insert". A loaded code makes Guardar update instead.
    ''' Guardar sets it equal to NDiseño after a successful save, so calling Guardar again on the
    ''' same instance updates rather than inserting a second design.
    ''' </summary>
    Public NDiseñoModificando As Integer
    Public Referencia As String
    Public Nombre As String
    ''' <summary>
    ''' Detail lines filled by the loading constructors. Loading by code brings index, name, report,
    ''' template, template name and printer; loading by reference or name brings only name and
    ''' report. Guardar never reads this table; it takes its lines from TablaDocumentos2.
    ''' </summary>
    Public TablaDocumentos As New DataTable
    ''' <summary>
    ''' Grid that Guardar takes the detail lines from. For each row it reads cell 2's value (line
    ''' name) and Tag (report bytes), cell 3's value (template name) and Tag (template bytes), cell
    ''' 7's value (printer) and the row's own Tag (index). It must be set before Guardar runs,
    ''' because Guardar walks its Rows with no Nothing check.
    ''' </summary>
    Public TablaDocumentos2 As DataGridView
    Public Impresora As String

    ''' <summary>
    ''' Subkey under HKEY_CURRENT_USER where GuardarPlantillaRegistro writes template bytes, one
    ''' binary value per printer name.
    ''' </summary>
    Private Shared RutaRegistroPlantilla = "Printers\\DevModePerUser\\"

    ''' <summary>
    ''' Chooses the column the (String, ColumnasDatos) constructor filters on. Any value other than
    ''' Referencia falls to the Nombre filter.
    ''' </summary>
    Public Enum ColumnasDatos
        Referencia = 0
        Nombre = 1
    End Enum

    ''' <summary>
    ''' A blank design: a code proposed by AsignarCodigo, empty reference and name, and
    ''' NDiseñoModificando left at zero so that Guardar will insert.
    ''' </summary>
    Sub New()
        InicializarVariables()
    End Sub

    ''' <summary>
    ''' Loads a design by its numeric code. Non-numeric text, or a code with no row, leaves the
    ''' instance blank exactly as the parameterless constructor does. Callers can tell a miss from a
    ''' found design only by NDiseñoModificando, which stays zero on a miss.
    ''' </summary>
    Sub New(ByVal CodigoDiseño As String)

        Dim Diseño As DataRow
        Dim Tabla As DataTable

        ' Only numeric text reaches the database. For example, "12" loads design 12, while "abc"
        ' skips the query and goes straight to InicializarVariables.
        If IsNumeric(CodigoDiseño) Then
            Tabla = New DataTable
            ' The code is embedded as a quoted literal. IsNumeric above keeps non-numeric text out
            ' of this statement.
            ConsultaSQL("SELECT DiseñosEtiquetas.* FROM DiseñosEtiquetas WHERE NDiseño='" & CodigoDiseño & "'", Tabla)

            If Tabla.Rows.Count > 0 Then
                ' Only the first row is read. The filter is on the design code, so at most one
                ' header is expected.
                Diseño = Tabla.Rows(0)
                NDiseño = ExtraeCampo(Diseño.Item("NDiseño"), 0, "dd/MM/yy")
                ' Both fields get the stored code, which marks the instance as an existing design
                ' so that Guardar updates it instead of inserting.
                NDiseñoModificando = ExtraeCampo(Diseño.Item("NDiseño"), 0, "dd/MM/yy")
                Referencia = ExtraeCampo(Diseño.Item("Referencia"), "", "dd/MM/yy")
                Nombre = ExtraeCampo(Diseño.Item("Nombre"), "", "dd/MM/yy")

                ' Only the detail lines of this design are loaded, ordered by name.
                ConsultaSQL("Select DetalleDiseñoEtiquetas.Indice, DetalleDiseñoEtiquetas.Nombre,DetalleDiseñoEtiquetas.Informe,DetalleDiseñoEtiquetas.Plantilla,DetalleDiseñoEtiquetas.NomPlantilla,DetalleDiseñoEtiquetas.Impresora" & " from DetalleDiseñoEtiquetas  LEFT OUTER JOIN DiseñosEtiquetas " & " ON DetalleDiseñoEtiquetas.NDiseño=DiseñosEtiquetas.NDiseño Where  DetalleDiseñoEtiquetas.NDiseño='" & CodigoDiseño & "' ORDER BY DetalleDiseñoEtiquetas.Nombre", TablaDocumentos)
            Else
                ' A numeric code with no header row also ends blank, with a freshly proposed code
                ' that differs from the one asked for.
                InicializarVariables()
            End If
        Else
            InicializarVariables()
        End If

    End Sub
    ''' <summary>
    ''' Loads by reference or by name instead of by code. An empty string skips the database and
    ''' yields a blank design.
    ''' </summary>
    Sub New(ByVal Cadena As String, ByVal ColumnaDatos As ColumnasDatos)

        Dim Diseño As DataRow
        Dim Tabla As DataTable
        Dim Filtro As String

        If Cadena <> "" Then
            Tabla = New DataTable
            Select Case ColumnaDatos
                Case ColumnasDatos.Referencia
                    ' The text goes through SqlStr, and the resulting filter is reused unchanged
                    ' as the WHERE clause of the detail query further down.
                    Filtro = "DiseñosEtiquetas.Referencia='" & SqlStr(Cadena) & "'"
                Case Else
                    Filtro = "DiseñosEtiquetas.Nombre='" & SqlStr(Cadena) & "'"
            End Select
            ' All header columns are read so that the same row can supply code, reference and name
            ' below.
            ConsultaSQL("SELECT DiseñosEtiquetas.* FROM DiseñosEtiquetas WHERE " & Filtro, Tabla)

            ' Guardar keeps references and names unique, so normally only one header matches; if
            ' several did, only the first would be used.
            If Tabla.Rows.Count > 0 Then
                Diseño = Tabla.Rows(0)
                NDiseño = ExtraeCampo(Diseño.Item("NDiseño"), 0, "dd/MM/yy")
                NDiseñoModificando = ExtraeCampo(Diseño.Item("NDiseño"), 0, "dd/MM/yy")
                Referencia = ExtraeCampo(Diseño.Item("Referencia"), "", "dd/MM/yy")
                Nombre = ExtraeCampo(Diseño.Item("Nombre"), 0, "dd/MM/yy")

                ' Here the WHERE clause tests columns of DiseñosEtiquetas, so detail lines without
                ' a header row drop out.
                ConsultaSQL("Select  DetalleDiseñoEtiquetas.Nombre,DetalleDiseñoEtiquetas.Informe" & " from  DetalleDiseñoEtiquetas  LEFT OUTER JOIN DiseñosEtiquetas " & " ON DetalleDiseñoEtiquetas.NDiseño=DiseñosEtiquetas.NDiseño Where " & Filtro & " ", TablaDocumentos)
            Else
                ' A reference or name with no match leaves the instance blank, with a newly
                ' proposed code.
                InicializarVariables()
            End If
        Else
            InicializarVariables()
        End If

    End Sub
    ''' <summary>
    ''' Validates the instance and persists it. It checks the header, checks uniqueness against
    ''' other designs, checks the grid for completeness, then inserts or updates the header, and
    ''' finally deletes and reinserts every detail line. The first failed check returns False with
    ''' MensajeError set to a user-facing Spanish message. Exceptions from the detail inserts are
    ''' not caught here and reach the caller.
    ''' </summary>
    Function Guardar(Optional ByRef MensajeError As String = "") As Boolean

        Dim TmpRow As DataGridViewRow
        ' A DataSet, so each query result is read through Tables(0).
        Dim Tabla As New DataSet
        Dim cmd As SqlClient.SqlCommand
        'Comprobamos los datos del diseño
        If NDiseño <= 0 And NDiseñoModificando > 0 Then
            ' Reached only by an existing design (NDiseñoModificando above zero) whose code has
            ' been set to zero or below. New designs pass this check because their code is
            ' reassigned later.
            MensajeError = "El código introducido no es correcto"
            Return False
        End If

        ' Trim makes a value of only spaces count as empty; the trimmed text is also what gets
        ' stored.
        If Referencia.Trim = "" Then
            MensajeError = "Debe introducir una referencia"
            Return False
        End If

        ' Same rule as the reference: blank or whitespace-only names are rejected before any
        ' database work.
        If Nombre.Trim = "" Then
            MensajeError = "Debe introducir un nombre"
            Return False
        End If

        'Comprobamos que no hay otro diseño con la misma referencia
        ConsultaSQL("SELECT Referencia FROM DiseñosEtiquetas WHERE Referencia = '" & SqlStr(Referencia.Trim) & "' AND NDiseño<>'" & NDiseño & "'", Tabla)

        ' The query leaves out the design's own code, so saving an unchanged existing design does
        ' not collide with itself. For example, design 5 with reference "A1" fails only if some
        ' other code also uses "A1".
        If Tabla.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe un diseño con la misma referencia"
            Return False
        End If

        'Comprobamos que no hay otro diseño con el mismo nombre
        ConsultaSQL("SELECT Nombre FROM DiseñosEtiquetas WHERE Nombre = '" & SqlStr(Nombre.Trim) & "' AND NDiseño<>'" & NDiseño & "'", Tabla)

        ' The duplicate-name check follows the same rule as the reference check, again excluding
        ' the design's own code.
        If Tabla.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe un diseño con el mismo nombre"
            Return False
        End If

        ' Every real grid row must have a name in cell 2; the grid's trailing placeholder row is
        ' skipped through IsNewRow. This runs before any write, so a missing name aborts with
        ' nothing changed in the database.
        For Each TmpRow In TablaDocumentos2.Rows
            If Not TmpRow.IsNewRow Then
                ' CStr turns an empty cell (Nothing) into an empty string, so both an empty cell
                ' and an empty text fail here.
                If CStr(TmpRow.Cells(2).Value) = "" Then
                    MensajeError = "Debe indicar el documento para cada tipo de impresión."
                    Return False
                End If
            End If
        Next

        'Si todas las comprobaciones son correctas, comprobamos el código del diseño
        'Si es mayor que cero, vemos si existe, si lo hay actualizamos sino inserto, y si el código es cero pues es que es un registro nuevo
        'con lo que le creo un nuevo código y hago un insert.
        If NDiseñoModificando <= 0 Then
            ' A new design takes its code at save time from the current maximum, replacing
            ' whatever code the constructor proposed.
            NDiseño = AsignarCodigo()
            ' The trimmed reference and name go through SqlStr; the code is written as a quoted
            ' literal, as in the other statements of this class.
            EjecutaSQL("INSERT INTO DiseñosEtiquetas (NDiseño,Referencia,Nombre)" & " VALUES (" & "'" & NDiseño & "'," & "'" & SqlStr(Referencia.Trim) & "'," & "'" & SqlStr(Nombre.Trim) & "'" & ")")
        Else
            ' For an update the header must still exist. ExisteMotivoDevolucion checks only that a
            ' DiseñosEtiquetas row with this code is present. If the row is gone, the save stops
            ' here before any detail line is touched.
            If ExisteMotivoDevolucion(NDiseño) Then
                ' Only reference and name change. The code itself is never updated, so a design
                ' keeps its number from insertion onward.
                EjecutaSQL("UPDATE DiseñosEtiquetas SET " & " Referencia='" & SqlStr(Referencia.Trim) & "', " & "Nombre='" & SqlStr(Nombre.Trim) & "'" & " WHERE NDiseño='" & NDiseño & "'")
            Else
                MensajeError = "No existe el diseño a modificar en la base de datos"
                Return False
            End If
        End If

        'Para controlar las modificaciones, borro todas las lineas.
        EjecutaSQL("Delete DetalleDiseñoEtiquetas Where NDiseño='" & NDiseño & "'")

        cmd = Conexion.CreateCommand
        ' Inserto los nuevos registros
        For Each TmpRow In TablaDocumentos2.Rows
            ' Only rows that carry report bytes in cell 2's Tag are inserted. A row that has a
            ' name but no bytes passes the validation above, yet is not written back, and the
            ' delete just done has already removed its old copy.
            If Not TmpRow.IsNewRow And TmpRow.Cells(2).Tag Is Nothing = False Then
                ' A new command is created for each row because the previous one is disposed in
                ' the Finally block at the end of each iteration.
                cmd = Conexion.CreateCommand
                Dim sql As String
                sql = "INSERT INTO DetalleDiseñoEtiquetas (NDiseño,Indice,Nombre,Informe,Plantilla,NomPlantilla,Impresora) VALUES " & "(@NDiseño,@Indice,@Nombre,@Informe,@Plantilla,@NomPlantilla,@Impresora)"
                ' Creo los parámetros
                Dim p1 As New SqlClient.SqlParameter("@NDiseño", SqlDbType.Int)
                ' Report and template bytes are sent as typed parameters rather than concatenated
                ' into the SQL text. Image is the SqlDbType used for the binary columns.
                Dim p2 As New SqlClient.SqlParameter("@Indice", SqlDbType.Int)
                Dim p3 As New SqlClient.SqlParameter("@Nombre", SqlDbType.Char)
                Dim p4 As New SqlClient.SqlParameter("@Informe", SqlDbType.Image)
                Dim p5 As New SqlClient.SqlParameter("@Plantilla", SqlDbType.Image)
                Dim p6 As New SqlClient.SqlParameter("@NomPlantilla", SqlDbType.Char)
                Dim p7 As New SqlClient.SqlParameter("@Impresora", SqlDbType.Char)

                ' Design code and index are given as strings and converted by SqlClient to the
                ' declared Int type when the command runs. The row Tag must therefore hold
                ' something that converts to an integer.
                p1.Value = CStr(NDiseño)
                ' The index comes from the row's Tag, not from a cell, so whoever fills the grid
                ' has to set it on each row.
                p2.Value = CStr(TmpRow.Tag)
                p3.Value = CStr(TmpRow.Cells(2).Value)
                ' A missing template name or printer is stored as an empty string rather than
                ' NULL.
                p6.Value = IIf(TmpRow.Cells(3).Value Is Nothing, "", CStr(TmpRow.Cells(3).Value))
                p7.Value = IIf(TmpRow.Cells(7).Value Is Nothing, "", CStr(TmpRow.Cells(7).Value))
                ' NULL is written when a cell's Tag holds no bytes. For cell 2, the filter at the
                ' top of the loop already requires bytes.
                If TmpRow.Cells(2).Tag Is Nothing Then
                    p4.Value = DBNull.Value
                Else
                    ' The Tag has to hold a Byte array; any other object makes CType throw and
                    ' stops the save partway through the detail lines.
                    Dim byteArray As Byte() = CType(TmpRow.Cells(2).Tag, Byte())
                    p4.Value = CType(byteArray, Byte())
                End If

                ' Template bytes are optional. A row without them is stored with a NULL Plantilla,
                ' and GuardarPlantillaRegistro then returns False without writing when its
                ' extracted template is Nothing.
                If TmpRow.Cells(3).Tag Is Nothing Then
                    p5.Value = DBNull.Value
                Else
                    Dim byteArray2 As Byte() = CType(TmpRow.Cells(3).Tag, Byte())
                    p5.Value = CType(byteArray2, Byte())
                End If
                ' Añado los parámetros al objeto SqlCommand
                cmd.Parameters.Add(p1)
                ' SqlClient binds parameters by name, so the order of these Add calls does not
                ' affect which column gets which value.
                cmd.Parameters.Add(p2)
                cmd.Parameters.Add(p3)
                cmd.Parameters.Add(p4)
                cmd.Parameters.Add(p5)
                cmd.Parameters.Add(p6)
                cmd.Parameters.Add(p7)
                ' Abro la conexión
                Conexion.Open()
                ' The shared connection is opened and closed around each insert, so it has to be
                ' closed when each row starts; Open on an already open SqlConnection throws.
                Try
                    ' Every row uses the same INSERT text; only the parameter values change.
                    cmd.CommandText = sql
                    ' ejecuto la sentencia SQL
                    cmd.ExecuteNonQuery()
                    'Vacío la colección de parámetros de 'cmd' para la siguiente iteración del bucle
                    cmd.Parameters.Clear()
                Finally
                    'Cierro la conexión para la siguiente iteración del bucle
                    Conexion.Close()
                    ' Disposing in Finally releases the command even when the insert throws, and
                    ' the exception still propagates to the caller of Guardar.
                    cmd.Dispose()
                End Try

            End If
        Next

        ' From here on the instance counts as saved: a further Guardar updates this code instead
        ' of inserting a new design.
        NDiseñoModificando = NDiseño

        ' Reaching this line means every check passed and every selected detail row was inserted.
        Guardar = True

    End Function
    ''' <summary>
    ''' Resets the header fields for a blank design. NDiseñoModificando is not touched, so in the
    ''' constructors that call this it keeps its zero default.
    ''' </summary>
    Private Sub InicializarVariables()

        ' This queries the database, so even a failed lookup in the constructors costs a MAX
        ' query.
        NDiseño = AsignarCodigo()
        Referencia = ""
        Nombre = ""

    End Sub
    ''' <summary>
    ''' Next design code, one above the current maximum. With codes 1, 2 and 7 stored it returns 8.
    ''' When the extracted maximum isn't numeric, as with an empty table where MAX gives NULL, it
    ''' returns 1.
    ''' </summary>
    Public Shared Function AsignarCodigo() As Integer

        Dim Tabla As New DataTable

        'Solo asigna un nuevo número cuando se está insertando un nuevo registro, cuando se está editando
        'No se puede cambiar el nombre de un registro, si se quiere cambiar se quita y se vuelve a insertar uno nuevo
        'Incrementamos en 1 el máximo código de diseño y se lo asignamos al codigo
        ConsultaSQL("SELECT MAX(NDiseño) as Maximo FROM DiseñosEtiquetas", Tabla)
        If IsNumeric(ExtraeCampo(Tabla.Rows(0).Item(0), "", "dd/MM/yy")) = False Then
            Return 1
        Else
            ' The extracted maximum is added to 1 through late-bound arithmetic and the result is
            ' returned as an Integer.
            Return ExtraeCampo(Tabla.Rows(0).Item(0), "", "dd/MM/yy") + 1
        End If

    End Function
    ''' <summary>
    ''' True only when the argument is numeric and a DiseñosEtiquetas row has that code. Guardar
    ''' calls it to confirm that a design exists before updating it.
    ''' </summary>
    Shared Function ExisteMotivoDevolucion(ByVal NDiseño As String) As Boolean

        Dim Tabla As New DataTable
        If IsNumeric(NDiseño) = True Then

            ' The IsNumeric test above keeps non-numeric text out of this quoted literal.
            ConsultaSQL("SELECT NDiseño FROM DiseñosEtiquetas WHERE NDiseño='" & NDiseño & "'", Tabla)

            If Tabla.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Deletes the header row and its detail lines. Non-numeric codes are ignored without an
    ''' error.
    ''' </summary>
    Shared Sub Eliminar(ByVal NDiseño As String)

        If IsNumeric(NDiseño) = True Then
            EjecutaSQL("DELETE DiseñosEtiquetas WHERE NDiseño='" & NDiseño & "'")
            EjecutaSQL("Delete DetalleDiseñoEtiquetas Where NDiseño='" & NDiseño & "'")
        End If
    End Sub
    ''' <summary>
    ''' Lists the detail lines of one design, giving code and line name. Unlike the parameterless
    ''' overload it reads DetalleDiseñoEtiquetas, so a design without lines returns an empty table.
    ''' </summary>
    Shared Function CargarTablaDiseños(ByVal codigoDiseño As String) As DataTable
        Dim Tabla As New DataTable

        ConsultaSQL("SELECT NDiseño,Nombre" & " FROM DetalleDiseñoEtiquetas " & "Where  DetalleDiseñoEtiquetas.NDiseño='" & SqlStr(codigoDiseño) & "' " & "order by  ndiseño", Tabla)
        Return Tabla

    End Function

    ''' <summary>
    ''' All design headers with code, reference and name, ordered by code.
    ''' </summary>
    Shared Function CargarTablaDiseños() As DataTable
        Dim Tabla As New DataTable

        ConsultaSQL("SELECT NDiseño,Referencia,Nombre" & " FROM DiseñosEtiquetas " & "order by  NDiseño", Tabla)
        Return Tabla

    End Function

    'Remota posibilidad de que a lo mejor sacamos los códigos de los documentos de los clientes con lo que los traigo .
    Shared Function CargarDiseñoCliente(ByVal NCliente As String) As Integer

        Dim Tabla As New DataTable

        ' Reads the design code stored on the client's row.
        ConsultaSQL("SELECT NDiseño FROM Clientes" & " WHERE NCliente='" & SqlStr(NCliente) & "'", Tabla)
        If Tabla.Rows.Count > 0 Then
            ' Returns that client's NDiseño column; with no matching client the result is 0, which
            ' also means "no design" to the caller.
            Return ExtraeCampo(Tabla.Rows(0).Item("NDiseño"), 0, "dd/MM/yy")
        Else
            Return 0
        End If

    End Function


    'Carga el documento de impresión
    Shared Function CargarDiseñoImpresion(ByVal NomDiseño As String) As CrystalDecisions.CrystalReports.Engine.ReportDocument

        ' Lines are matched by name alone, across every design, and the first row returned is
        ' used. The report bytes are written out as a file because ReportDocument.Load takes a
        ' path.
        Dim Tabla As New DataTable
        Dim Fila As DataRow
        Dim plantilla As Byte()
        Dim longitud As Integer
        Dim archivo As FileStream


        ConsultaSQL("Select Informe from DetalleDiseñoEtiquetas Where Nombre='" & SqlStr(NomDiseño) & "'", Tabla)
        If Tabla.Rows.Count > 0 Then
            Fila = Tabla.Rows(0)
            ' The extracted value goes into a Byte() variable, so Informe must hold binary report
            ' data.
            plantilla = ExtraeCampo(Fila.Item("Informe"), "", "dd/MM/yy")
            longitud = plantilla.Length

            ' The temp-folder file name is fixed and overwritten on every call. With
            ' OpenReportByTempCopy the engine opens a temporary copy rather than this file itself.
            archivo = New FileStream(Path.GetTempPath() & "tempImp.rpt", FileMode.Create)
            archivo.Write(plantilla, 0, Convert.ToInt32(plantilla.Length))
            archivo.Close()

            Dim figuraReport As New CrystalDecisions.CrystalReports.Engine.ReportDocument()
            figuraReport.Load(Path.GetTempPath() & "tempImp.rpt", OpenReportMethod.OpenReportByTempCopy)
            ' The caller owns the returned document and has to Close and Dispose it, as the print
            ' routines do.
            Return figuraReport
        End If

        ' Callers get Nothing when no detail line has that name.
        Return Nothing

    End Function
    ''' <summary>
    ''' Copies a line's template bytes into the per-user printer settings key, as a binary value
    ''' named after the printer stored on the same line. It returns False when no line matches, when
    ''' the line has no template, or when the key can't be opened or created, and True after
    ''' writing. The value name comes from the line's Impresora column, which the print routines do
    ''' not compare with the printer they send the job to.
    ''' </summary>
    Shared Function GuardarPlantillaRegistro(ByVal NomDiseño As String) As Boolean

        Dim Tabla As New DataTable
        Dim plantilla As Byte()
        Dim FilaResultados As DataRow
        Dim clsDatosLocales As clsDatosLocales
        Dim nomImpresora As String
        Dim Registro As Microsoft.Win32.RegistryKey

        ' As in CargarDiseñoImpresion, the line is found by name across all designs and only the
        ' first row is read.
        ConsultaSQL("Select Plantilla,Impresora from DetalleDiseñoEtiquetas Where Nombre='" & SqlStr(NomDiseño) & "'", Tabla)
        If Tabla.Rows.Count > 0 Then
            FilaResultados = Tabla.Rows(0)
            ' The extracted value is tested against Nothing next; only a result that is not
            ' Nothing reaches the registry.
            plantilla = ExtraeCampo(FilaResultados.Item("Plantilla"), Nothing, "dd/MM/yy")
            If Not plantilla Is Nothing Then
                clsDatosLocales = New clsDatosLocales
                nomImpresora = Tabla.Rows(0).Item("Impresora")
                ' The key is opened writable. CreateSubKey is the fallback when it doesn't exist
                ' yet, and it also returns a writable key.
                Registro = Microsoft.Win32.Registry.CurrentUser.OpenSubKey(RutaRegistroPlantilla, True)
                If Registro Is Nothing Then Registro = Microsoft.Win32.Registry.CurrentUser.CreateSubKey(RutaRegistroPlantilla)

                If Not Registro Is Nothing Then
                    ' SetValue with a Byte array stores a binary value, replacing any earlier
                    ' value for the same printer name.
                    Registro.SetValue(nomImpresora, plantilla)
                    Return True
                Else
                    Return False
                End If
            Else
                Return False
            End If
        Else
            Return False
        End If


    End Function
    ''' <summary>
    ''' Prints queued article labels. Each article row is imported Cantidad times, so one report
    ''' print yields one label per unit, while images, technical sheets and raw-material rows are
    ''' imported once each. After printing, all five tables passed in are cleared. When the article
    ''' table is empty, nothing prints and nothing is cleared, even if the other tables hold rows.
    ''' </summary>
    Shared Sub ImprimirArticuloEtiquetadora(ByVal NomDiseño As String, ByVal dataSetImpresion As dsAplicacion.ColaImpresionEtiquetasArticulosDataTable, dataTableImagenes As dsAplicacion.ImagenesArticulosEtiquetasDataTable, dataTableFT As dsAplicacion.FTArticulosEtiquetasDataTable, ByVal dataTableMateriasPrimas As dsAplicacion.ColaImpresionEtiquetasMateriasPrimasArticuloDataTable, ByVal dataTableFTMateriasPrimas As dsAplicacion.FTMateriasPrimasEtiquetasDataTable, Optional ByVal Etiquetadora As String = "")

        Dim FilaImportar As DataRow
        ' A new dataset per call, so the report sees only this batch, and the caller's tables are
        ' copied into it rather than bound directly.
        Dim dsImpresion As New dsAplicacion
        Dim documentoImp As New ReportDocument
        Dim clsDatosLocales As New clsDatosLocales
        Dim nomImpresora As String
        Dim plantillaActualizada As Boolean = False
        Dim ImpresoraEtiquetas As dsDatosLocales.ImpresoraEtiquetasRow
        Dim ii As Integer
        Dim NumCopias As Integer

        ' Without an explicit printer, the first row of the local ImpresoraEtiquetas table
        ' supplies the name. That table must have at least one row or Item(0) throws.
        If Etiquetadora = "" Then
            ImpresoraEtiquetas = clsDatosLocales.DatosLocales.ImpresoraEtiquetas.Item(0)
            nomImpresora = ImpresoraEtiquetas.NombreImpresora
        Else
            nomImpresora = Etiquetadora
        End If

        If dataSetImpresion.Rows.Count > 0 Then

            ' ImportRow copies each row into the new dataset, so the caller's rows stay in place
            ' until the explicit clears below.
            For Each FilaImportar In dataSetImpresion.Rows
                ' Cantidad 3 gives NumCopias 2, and the loop from 0 to 2 imports the row three
                ' times. Cantidad 1 imports it once, and 0 or less imports nothing because the
                ' loop's end is below its start.
                NumCopias = FilaImportar.Item("Cantidad") - 1
                For ii = 0 To NumCopias
                    dsImpresion.ColaImpresionEtiquetasArticulos.ImportRow(FilaImportar)
                Next
            Next

            ' Images, technical sheets and raw-material rows are copied once each, without the
            ' Cantidad expansion.
            For Each FilaImportar In dataTableImagenes.Rows
                dsImpresion.ImagenesArticulosEtiquetas.ImportRow(FilaImportar)
            Next

            For Each FilaImportar In dataTableFT.Rows
                dsImpresion.FTArticulosEtiquetas.ImportRow(FilaImportar)
            Next


            For Each FilaImportar In dataTableMateriasPrimas.Rows
                dsImpresion.ColaImpresionEtiquetasMateriasPrimasArticulo.ImportRow(FilaImportar)
            Next


            For Each FilaImportar In dataTableFTMateriasPrimas.Rows
                dsImpresion.FTMateriasPrimasEtiquetas.ImportRow(FilaImportar)
            Next

            ' Loading the report and writing the template both happen before the data source is
            ' set. The registry write's result is kept in plantillaActualizada, but printing goes
            ' ahead either way.
            documentoImp = CargarDiseñoImpresion(NomDiseño)
            plantillaActualizada = GuardarPlantillaRegistro(NomDiseño)

            ' The whole dataset is bound, including tables this routine left empty.
            documentoImp.SetDataSource(dsImpresion)
            ' The printer is either the explicit Etiquetadora or the local default chosen above.
            documentoImp.PrintOptions.PrinterName = nomImpresora
            ' One copy, uncollated; a page range of 0 to 0 tells the Crystal engine to print all
            ' pages.
            documentoImp.PrintToPrinter(1, False, 0, 0)
            documentoImp.Close()
            documentoImp.Dispose()
            ' The tables the caller passed are emptied, so the same labels are not printed from
            ' them again.
            dataSetImpresion.Rows.Clear()
            dataTableImagenes.Rows.Clear()
            dataTableFT.Rows.Clear()
            dataTableMateriasPrimas.Rows.Clear()
            dataTableFTMateriasPrimas.Rows.Clear()


        End If


    End Sub

    ''' <summary>
    ''' Same flow as the article printer, for raw-material labels. There is a single queue table,
    ''' whose rows are repeated Cantidad times (the value AñadirMateriaPrimaAlBuffer stores), and no
    ''' related tables are passed.
    ''' </summary>
    Shared Sub ImprimirMateriaPrimaEtiquetadora(ByVal NomDiseño As String, ByVal dataSetImpresion As dsAplicacion.ColaImpresionEtiquetasMateriasPrimasDataTable, Optional ByVal Etiquetadora As String = "")

        Dim FilaImportar As DataRow
        Dim dsImpresion As New dsAplicacion
        Dim documentoImp As New ReportDocument
        Dim clsDatosLocales As New clsDatosLocales
        Dim nomImpresora As String
        Dim plantillaActualizada As Boolean = False
        Dim ImpresoraEtiquetas As dsDatosLocales.ImpresoraEtiquetasRow
        Dim ii As Integer
        Dim NumCopias As Integer

        ' Same printer rule as for articles: an empty Etiquetadora falls back to the first local
        ' label printer.
        If Etiquetadora = "" Then
            ImpresoraEtiquetas = clsDatosLocales.DatosLocales.ImpresoraEtiquetas.Item(0)
            nomImpresora = ImpresoraEtiquetas.NombreImpresora
        Else
            nomImpresora = Etiquetadora
        End If

        ' An empty queue prints nothing and leaves the table as it is.
        If dataSetImpresion.Rows.Count > 0 Then

            For Each FilaImportar In dataSetImpresion.Rows
                ' For example, a row added with Cantidad 4 becomes four identical rows in the
                ' report data.
                NumCopias = FilaImportar.Item("Cantidad") - 1
                For ii = 0 To NumCopias
                    dsImpresion.ColaImpresionEtiquetasMateriasPrimas.ImportRow(FilaImportar)
                Next
            Next

            ' The report and the template are found by the design line's name, exactly as for
            ' articles.
            documentoImp = CargarDiseñoImpresion(NomDiseño)
            plantillaActualizada = GuardarPlantillaRegistro(NomDiseño)

            documentoImp.SetDataSource(dsImpresion)
            documentoImp.PrintOptions.PrinterName = nomImpresora
            documentoImp.PrintToPrinter(1, False, 0, 0)
            documentoImp.Close()
            documentoImp.Dispose()
            ' Only the one queue table is cleared after printing.
            dataSetImpresion.Rows.Clear()

        End If


    End Sub

    ''' <summary>
    ''' Production-unit labels are imported once each, with no Cantidad expansion, because
    ''' AñadirUnidadProduccionAlBuffer already adds one queue row per copy. The printer name is
    ''' required here; there is no fallback to the local label printer.
    ''' </summary>
    Shared Sub ImprimirUnidadProduccionEtiquetadora(ByVal NomDiseño As String, ByVal dataSetImpresion As dsAplicacion.ColaImpresionEtiquetasUnidadProduccionDataTable, ByVal Etiquetadora As String)

        Dim FilaImportar As DataRow
        Dim dsImpresion As New dsAplicacion
        Dim documentoImp As New ReportDocument
        Dim clsDatosLocales As New clsDatosLocales
        Dim plantillaActualizada As Boolean = False

        If dataSetImpresion.Rows.Count > 0 Then
            For Each FilaImportar In dataSetImpresion.Rows
                ' One imported row per label; the copy count was decided when the rows were
                ' buffered.
                dsImpresion.ColaImpresionEtiquetasUnidadProduccion.ImportRow(FilaImportar)
            Next

            documentoImp = CargarDiseñoImpresion(NomDiseño)
            plantillaActualizada = GuardarPlantillaRegistro(NomDiseño)

            documentoImp.SetDataSource(dsImpresion)
            ' The printer comes straight from the argument, so an empty name is handed to the
            ' engine as it is.
            documentoImp.PrintOptions.PrinterName = Etiquetadora
            documentoImp.PrintToPrinter(1, False, 0, 0)
            documentoImp.Close()
            documentoImp.Dispose()
            dataSetImpresion.Rows.Clear()

        End If


    End Sub

    ''' <summary>
    ''' Same flow as the unit printer, for container labels filled by
    ''' AñadirEnvaseProduccionAlBuffer, whose copies are likewise already separate rows.
    ''' </summary>
    Shared Sub ImprimirEnvaseProduccionEtiquetadora(ByVal NomDiseño As String, ByVal dataSetImpresion As dsAplicacion.ColaImpresionEtiquetasEnvaseProduccionDataTable, ByVal Etiquetadora As String)

        Dim FilaImportar As DataRow
        Dim dsImpresion As New dsAplicacion
        Dim documentoImp As New ReportDocument
        Dim clsDatosLocales As New clsDatosLocales
        Dim plantillaActualizada As Boolean = False

        If dataSetImpresion.Rows.Count > 0 Then
            For Each FilaImportar In dataSetImpresion.Rows
                dsImpresion.ColaImpresionEtiquetasEnvaseProduccion.ImportRow(FilaImportar)
            Next

            documentoImp = CargarDiseñoImpresion(NomDiseño)
            plantillaActualizada = GuardarPlantillaRegistro(NomDiseño)

            documentoImp.SetDataSource(dsImpresion)
            ' As for units, there is no default printer; the caller decides.
            documentoImp.PrintOptions.PrinterName = Etiquetadora
            documentoImp.PrintToPrinter(1, False, 0, 0)
            documentoImp.Close()
            documentoImp.Dispose()
            dataSetImpresion.Rows.Clear()

        End If


    End Sub

    ''' <summary>
    ''' Prints a PDF by launching a reader executable at a fixed path with command-line switches,
    ''' the file and the printer name. Double quotes are stripped from the path and the printer name
    ''' so that neither can close the quotes the command line relies on.
    ''' </summary>
    Shared Sub ImprimirPDFAutomatico(ByVal rutaPDF As String, ByVal Impresora As String)
        Dim strCadena As String

        ' For file C:\tmp\a.pdf and printer Etiq1 the line ends in /t /h "C:\tmp\a.pdf" "Etiq1".
        strCadena = "C:\Archivos de programa\Adobe\Reader 9.0\Reader\AcroRd32.exe /t /h """ & Replace(rutaPDF, """", "") & """ """ & Replace(Impresora, """", "") & """"

        ' Shell hides the window and waits for the program to exit. With no timeout argument the
        ' wait has no limit, so the caller blocks until the reader ends.
        Shell(strCadena, AppWinStyle.Hide, True)


    End Sub

    ''' <summary>
    ''' Starts the file through its registered PrintTo verb, then checks once a second for up to
    ''' Timeout seconds. A process still running after that is killed. The return value is 0 on
    ''' every path.
    ''' </summary>
    Shared Function PrintPDF(ByVal PDFFile As String, ByVal Timeout As Integer) As Integer
        Dim proc As New Process
        proc.EnableRaisingEvents = True

        proc.StartInfo.FileName = PDFFile
        ' A verb is only honoured when the process is started through the shell, so FileName has
        ' to be a document path, not an executable.
        proc.StartInfo.Verb = "PrintTo"
        proc.StartInfo.WindowStyle = ProcessWindowStyle.Hidden
        proc.StartInfo.CreateNoWindow = True


        proc.Start()

        ' Timeout 30 allows up to about 30 one-second sleeps. A Timeout of 0 or less skips the
        ' wait, so a process still running is killed at once.
        While Timeout > 0 AndAlso Not proc.HasExited
            Call System.Threading.Thread.Sleep(1000)
            Timeout -= 1
        End While

        ' HasExited is checked again because the loop can end either by the process exiting or by
        ' the time running out.
        If proc.HasExited = False Then
            Debug.Print("Killing process")
            proc.Kill()
        End If
        Debug.WriteLine("Closing process")
        ' Close frees the Process object's resources; it does not end the process, which is why
        ' Kill comes first.
        proc.Close()
        Return 0
    End Function

    ''' <summary>
    ''' Añade una unidad de producción al buffer de impresión de unidades de producción valido.
    ''' Actualiza el buffer en directamente.
    ''' </summary>
    Shared Sub AñadirUnidadProduccionAlBuffer(ByVal NOrden As String, ByVal IDLineaArticulo As Integer, ByVal IDUnidad As Integer, ByVal NCopias As Integer)

        Dim Tabla As New DataTable
        Dim ii As Integer
        Dim FilaDatos As DataRow

        ' Joins the unit to its order line by NOrden and Indice and to its order, and left-joins
        ' the client and the stock row with the same article, size and color. A missing client or
        ' stock row therefore gives an empty Cliente or CodBarras instead of dropping the unit.
        ConsultaSQL("SELECT UnidadesProduccion.NOrden, UnidadesProduccion.IDLineaArticulo, UnidadesProduccion.ID, " & "DetalleArticulosOrden.Referencia, " & " DetalleArticulosOrden.Articulo, DetalleArticulosOrden.Color, DetalleArticulosOrden.Talla, " & "UnidadesProduccion.Envase1, UnidadesProduccion.Envase2, UnidadesProduccion.Envase3, UnidadesProduccion.IndiceOK, " & "Clientes.Nombre AS Cliente, StockArticulos.CodBarras " & _
                    " FROM UnidadesProduccion INNER JOIN" & _
                    " DetalleArticulosOrden ON UnidadesProduccion.NOrden = DetalleArticulosOrden.NOrden AND " & _
                    " UnidadesProduccion.IDLineaArticulo = DetalleArticulosOrden.Indice INNER JOIN" & _
                    " Ordenes ON UnidadesProduccion.NOrden = Ordenes.NOrden LEFT OUTER JOIN" & _
                    " Clientes ON Ordenes.NCliente = Clientes.NCliente LEFT OUTER JOIN" & _
                    " StockArticulos ON DetalleArticulosOrden.NArticulo = StockArticulos.NArticulo AND DetalleArticulosOrden.Talla = StockArticulos.Talla AND " & _
                    " DetalleArticulosOrden.Color = StockArticulos.Color" & _
                    " WHERE UnidadesProduccion.NOrden='" & SqlStr(NOrden) & "' AND" & _
                    " UnidadesProduccion.IDLineaArticulo='" & IDLineaArticulo & "' AND" & _
                    " UnidadesProduccion.ID='" & IDUnidad & "'", Tabla)


        ' Order, line and unit ID are all fixed, so at most one unit matches, and only the first
        ' row is used. A unit that isn't found adds nothing.
        If Tabla.Rows.Count > 0 Then
            FilaDatos = Tabla.Rows(0)

            ' NCopias identical rows go into the application-wide queue, and 0 or less adds none.
            ' ImprimirUnidadProduccionEtiquetadora later prints each row once.
            For ii = 1 To NCopias
                ' The stock barcode appears twice: wrapped in asterisks as plain text, and
                ' converted by clsCodBarras.Ean13 for the last field. Every other value is
                ' extracted as text.
                Aplicacion.ColaImpresionEtiquetasUnidadProduccion.AddColaImpresionEtiquetasUnidadProduccionRow(ExtraeCampo(FilaDatos.Item("NOrden"), "", "dd/MM/yy"), ExtraeCampo(FilaDatos.Item("IDLineaArticulo"), "", "dd/MM/yy"), ExtraeCampo(FilaDatos.Item("Articulo"), "", "dd/MM/yy"), ExtraeCampo(FilaDatos.Item("Referencia"), "", "dd/MM/yy"), ExtraeCampo(FilaDatos.Item("Talla"), "", "dd/MM/yy"), ExtraeCampo(FilaDatos.Item("Color"), "", "dd/MM/yy"), ExtraeCampo(FilaDatos.Item("ID"), "", "dd/MM/yy"), ExtraeCampo(FilaDatos.Item("Envase1"), "", "dd/MM/yy"), ExtraeCampo(FilaDatos.Item("Envase2"), "", "dd/MM/yy"), ExtraeCampo(FilaDatos.Item("Envase3"), "", "dd/MM/yy"), ExtraeCampo(FilaDatos.Item("IndiceOK"), "", "dd/MM/yy"), ExtraeCampo(FilaDatos.Item("Cliente"), "", "dd/MM/yy"), "*" & ExtraeCampo(FilaDatos.Item("CodBarras"), "", "dd/MM/yy") & "*", clsCodBarras.Ean13(ExtraeCampo(FilaDatos.Item("CodBarras"), "", "dd/MM/yy")))
            Next

        End If

    End Sub

    ''' <summary>
    ''' Adds labels for one container of an order line. TipoEnvase chooses which of the columns
    ''' Envase1, Envase2 and Envase3 must equal NEnvase. The units found are grouped by balance
    ''' level, and each group becomes its own label carrying its unit count.
    ''' </summary>
    Shared Sub AñadirEnvaseProduccionAlBuffer(ByVal NOrden As String, ByVal IDLineaArticulo As Integer, ByVal TipoEnvase As Integer, ByVal NEnvase As Integer, ByVal NCopias As Integer)

        Dim Tabla As New DataTable
        Dim ii As Integer
        Dim FilaDatos As DataRow

        ' For units with NivelSaldo -1, reference, name, color and size come from the order line
        ' and the level name is the fixed text 'OK'. For any other level they come from the
        ' article and the level's detail line, and the name from NivelesSaldo. With TipoEnvase 2
        ' and NEnvase 5 the filter is UnidadesProduccion.Envase2='5'. A container holding 8 units
        ' at level -1 and 2 at level 3 gives two rows, with Unidades 8 and 2.
        ConsultaSQL("SELECT UnidadesProduccion.NOrden, UnidadesProduccion.IDLineaArticulo, CASE UnidadesProduccion.NivelSaldo WHEN -1 THEN DetalleArticulosOrden.Referencia ELSE Articulos.Referencia END AS Referencia, " & _
         "CASE UnidadesProduccion.NivelSaldo WHEN -1 THEN DetalleArticulosOrden.Articulo ELSE Articulos.Nombre END AS Articulo, " & _
         " CASE UnidadesProduccion.NivelSaldo WHEN -1 THEN DetalleArticulosOrden.Color ELSE DetalleNivelesSaldoOrden.Color END AS Color, CASE UnidadesProduccion.NivelSaldo WHEN -1 THEN DetalleArticulosOrden.Talla ELSE DetalleNivelesSaldoOrden.Talla END AS Talla, Clientes.Nombre AS Cliente, CASE UnidadesProduccion.NivelSaldo WHEN -1 THEN 'OK' ELSE NivelesSaldo.Nombre END as NivelSaldo, UnidadesProduccion.NivelSaldo AS NNivel, COUNT(*) AS Unidades" & _
         " FROM Articulos INNER JOIN DetalleNivelesSaldoOrden ON Articulos.NArticulo = DetalleNivelesSaldoOrden.NArticulo RIGHT OUTER JOIN UnidadesProduccion INNER JOIN DetalleArticulosOrden ON UnidadesProduccion.NOrden = DetalleArticulosOrden.NOrden AND " & _
         " UnidadesProduccion.IDLineaArticulo = DetalleArticulosOrden.Indice INNER JOIN Ordenes ON UnidadesProduccion.NOrden = Ordenes.NOrden ON DetalleNivelesSaldoOrden.NNivel = UnidadesProduccion.NivelSaldo AND " & _
                    " DetalleNivelesSaldoOrden.IDLineaArticulo = UnidadesProduccion.IDLineaArticulo AND " & _
         " DetalleNivelesSaldoOrden.NOrden = UnidadesProduccion.NOrden LEFT OUTER JOIN NivelesSaldo ON UnidadesProduccion.NivelSaldo = NivelesSaldo.Codigo LEFT OUTER JOIN Clientes ON Ordenes.NCliente = Clientes.NCliente WHERE UnidadesProduccion.NOrden='" & SqlStr(NOrden) & "' AND UnidadesProduccion.IDLineaArticulo='" & IDLineaArticulo & "' AND UnidadesProduccion.Envase" & TipoEnvase & "='" & NEnvase & "' GROUP BY UnidadesProduccion.NOrden, UnidadesProduccion.IDLineaArticulo, DetalleArticulosOrden.Referencia, DetalleArticulosOrden.Articulo, DetalleArticulosOrden.Color, DetalleArticulosOrden.Talla, Clientes.Nombre, NivelesSaldo.Nombre, UnidadesProduccion.NivelSaldo, Articulos.Referencia, DetalleNivelesSaldoOrden.Talla, DetalleNivelesSaldoOrden.Color, Articulos.Nombre", Tabla)

        ' Every group row is added NCopias times. A container with no matching units adds nothing.
        For Each FilaDatos In Tabla.Rows

            For ii = 1 To NCopias
                Aplicacion.ColaImpresionEnvasesProduccion.AddColaImpresionEtiquetasEnvaseProduccionRow(ExtraeCampo(FilaDatos.Item("NOrden"), "", "dd/MM/yy"), ExtraeCampo(FilaDatos.Item("IDLineaArticulo"), "", "dd/MM/yy"), ExtraeCampo(FilaDatos.Item("Articulo"), "", "dd/MM/yy"), ExtraeCampo(FilaDatos.Item("Referencia"), "", "dd/MM/yy"), ExtraeCampo(FilaDatos.Item("Talla"), "", "dd/MM/yy"), ExtraeCampo(FilaDatos.Item("Color"), "", "dd/MM/yy"), ExtraeCampo(FilaDatos.Item("Cliente"), "", "dd/MM/yy"), NEnvase, ExtraeCampo(FilaDatos.Item("Unidades"), "", "dd/MM/yy"), "*" & ExtraeCampo(FilaDatos.Item("NOrden"), "", "dd/MM/yy") & "/" & ExtraeCampo(FilaDatos.Item("IDLineaArticulo"), "", "dd/MM/yy") & "/" & TipoEnvase & "/" & NEnvase & "*", ExtraeCampo(FilaDatos.Item("NNivel"), "", "dd/MM/yy"), ExtraeCampo(FilaDatos.Item("NivelSaldo"), "", "dd/MM/yy"))
            Next

        Next

    End Sub

    ''' <summary>
    ''' Adds one queue row per MateriasPrimas row with that code, normally one. Reference and name
    ''' come from the table, while color, barcode, lot and quantity come from the caller. A code
    ''' with no row adds nothing. Cantidad is stored as it is and later expanded into copies by
    ''' ImprimirMateriaPrimaEtiquetadora.
    ''' </summary>
    Shared Sub AñadirMateriaPrimaAlBuffer(ByVal NMateriaPrima As String, ByVal Color As String, ByVal CodBarras As String, ByVal Cantidad As Integer, Optional ByVal NLote As String = "")

        Dim Tabla As New DataTable
        Dim Fila As DataRow

        ConsultaSQL("SELECT * FROM MateriasPrimas WHERE NMateriaPrima='" & SqlStr(NMateriaPrima) & "'", Tabla)

        For Each Fila In Tabla.Rows
            ' Reference and name are passed as read from the row, without ExtraeCampo.
            Aplicacion.ColaImpresionEtiquetasMateriasPrimas.AddColaImpresionEtiquetasMateriasPrimasRow(NMateriaPrima, Fila.Item("Referencia"), Fila.Item("Nombre"), Color, CodBarras, NLote, Cantidad)
        Next

    End Sub

    ''' <summary>
    ''' Añade un artículo al buffer de impresión, lleva la ficha técnica para su impresión
    ''' </summary>
    Shared Sub AñadirArticuloAlBufer(ByVal NArticulo As String, Optional ByVal Talla As String = "NINGUNA", Optional ByVal Color As String = "NINGUNO", Optional ByVal Cantidad As Integer = 1, Optional ByVal NCliente As String = "", Optional ByVal Tarifa As Integer = -1, Optional ByVal NLote As String = "", Optional ByVal CantidadMateriasPrimas As Double = 1)

        ' The hundred Campo slots hold one technical sheet at a time; slot n receives the
        ' characteristic whose NumImpresion is n. They are filled for each raw material, cleared,
        ' and then filled again for the article's own sheet.
        Dim Campo1, Campo2, Campo3, Campo4, Campo5, Campo6, Campo7, Campo8, Campo9, Campo10 As String
        Dim Campo11, Campo12, Campo13, Campo14, Campo15, Campo16, Campo17, Campo18, Campo19, Campo20 As String
        Dim Campo21, Campo22, Campo23, Campo24, Campo25, Campo26, Campo27, Campo28, Campo29, Campo30 As String
        Dim Campo31, Campo32, Campo33, Campo34, Campo35, Campo36, Campo37, Campo38, Campo39, Campo40 As String
        Dim Campo41, Campo42, Campo43, Campo44, Campo45, Campo46, Campo47, Campo48, Campo49, Campo50 As String
        Dim Campo51, Campo52, Campo53, Campo54, Campo55, Campo56, Campo57, Campo58, Campo59, Campo60 As String
        Dim Campo61, Campo62, Campo63, Campo64, Campo65, Campo66, Campo67, Campo68, Campo69, Campo70 As String
        Dim Campo71, Campo72, Campo73, Campo74, Campo75, Campo76, Campo77, Campo78, Campo79, Campo80 As String
        Dim Campo81, Campo82, Campo83, Campo84, Campo85, Campo86, Campo87, Campo88, Campo89, Campo90 As String
        Dim Campo91, Campo92, Campo93, Campo94, Campo95, Campo96, Campo97, Campo98, Campo99, Campo100 As String
        Dim Valor As String
        Dim Campo As Object
        Dim TipoDato As Object
        Dim e As clsDatosArticulo
        Dim Tabla2 As New DataTable
        Dim Tabla3 As New DataTable
        Dim Tabla As New DataTable
        Dim TablaImg, TablaFichaMP As DataTable
        Dim VistaDatos As DataView
        Dim VistaDatosImg As DataView
        Dim Fila As DataRow
        Dim FilaCaracteristica As DataRow
        ' Twenty image slots. Each starts with the bytes from ImagenEnBlanco(), so slots the
        ' article doesn't use still hold a value when the image row is written.
        Dim Img1, Img2, Img3, Img4, Img5, Img6, Img7, Img8, Img9, Img10, Img11, Img12, Img13, Img14, Img15, Img16, Img17, Img18, Img19, Img20 As Byte()
        Img1 = ImagenEnBlanco()
        Img2 = ImagenEnBlanco()
        Img3 = ImagenEnBlanco()
        Img4 = ImagenEnBlanco()
        Img5 = ImagenEnBlanco()
        Img6 = ImagenEnBlanco()
        Img7 = ImagenEnBlanco()
        Img8 = ImagenEnBlanco()
        Img9 = ImagenEnBlanco()
        Img10 = ImagenEnBlanco()
        Img11 = ImagenEnBlanco()
        Img12 = ImagenEnBlanco()
        Img13 = ImagenEnBlanco()
        Img14 = ImagenEnBlanco()
        Img15 = ImagenEnBlanco()
        Img16 = ImagenEnBlanco()
        Img17 = ImagenEnBlanco()
        Img18 = ImagenEnBlanco()
        Img19 = ImagenEnBlanco()
        Img20 = ImagenEnBlanco()

        e = New clsDatosArticulo
        ' Loads the article by exact match on NArticulo for the given size, color and client. The
        ' values loaded here feed the queue row and the VAT lookup below.
        e.CargarDatosDesdeColumna(NArticulo, clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, Talla, Color, , , NCliente)

        Dim sPrecioDefectoCombinacion As String
        Dim dPrecioBaseCombinacion As String
        Dim dPorcIva As Decimal
        Dim datPrecioDefecto As clsDatosArticulo.strDetallePrecioCombinacionArticulo

        ' With a client or an explicit tariff, the client price is requested, and the tariff is
        ' passed only when one was given. With neither, the default tariff from clsTarifas is
        ' used.
        If NCliente <> "" Or Tarifa <> -1 Then
            If Tarifa = -1 Then
                datPrecioDefecto = e.PrecioCombinacionCliente(NCliente, NArticulo, Talla, Color, , )
            Else
                datPrecioDefecto = e.PrecioCombinacionCliente(NCliente, NArticulo, Talla, Color, Tarifa, )
            End If
            If Not IsNothing(datPrecioDefecto) Then
                If datPrecioDefecto.OfertaActiva Then
                    ' While the offer is active its price replaces the normal one, in both
                    ' branches.
                    sPrecioDefectoCombinacion = datPrecioDefecto.PrecioOferta
                Else
                    sPrecioDefectoCombinacion = datPrecioDefecto.Precio
                End If
            End If
        Else
            datPrecioDefecto = e.PrecioCombinacionCliente(NCliente, NArticulo, Talla, Color, clsTarifas.TarifaPorDefecto, )
            If Not IsNothing(datPrecioDefecto) Then
                If datPrecioDefecto.OfertaActiva Then
                    sPrecioDefectoCombinacion = datPrecioDefecto.PrecioOferta
                Else
                    sPrecioDefectoCombinacion = datPrecioDefecto.Precio
                End If
            End If
        End If
        ' Format returns a string, so the price is turned back into a number with CDec for the VAT
        ' calculation. The decimals come from Aplicacion.Decimales.DecimVenta.
        sPrecioDefectoCombinacion = Format(CDec(sPrecioDefectoCombinacion), Aplicacion.Decimales.DecimVenta)
        dPorcIva = 0
        ' The VAT rate is looked up by the article's VAT type name. With no match the rate stays
        ' 0, and the second price equals the first.
        ConsultaSQL("Select Valor from TiposIva Where Nombre='" & SqlStr(e.TipoIVA) & "'", Tabla3)
        If Tabla3.Rows.Count > 0 Then
            dPorcIva = ExtraeCampo(Tabla3.Rows(0).Item("Valor"), 0, "dd/MM/yy")
        End If

        ' Price with VAT added: 10.00 at a rate of 21 gives 10.00 × 1.21 = 12.10, formatted with
        ' the same decimals.
        dPrecioBaseCombinacion = Format(CDec(sPrecioDefectoCombinacion) * (1 + (dPorcIva / 100)), Aplicacion.Decimales.DecimVenta)

        ' One queue row per call, whatever Cantidad is; ImprimirArticuloEtiquetadora later repeats
        ' it Cantidad times. The main, secondary and client barcodes go in both as raw text and
        ' through Ean13. The lot and both prices close the row.
        Aplicacion.ColaImpresionEtiquetasArticulos.AddColaImpresionEtiquetasArticulosRow(NArticulo, e.Referencia, e.Nombre, Talla, Color, Cantidad, clsCodBarras.Ean13(e.CodBarras), clsCodBarras.Ean13(e.CodBarras2), e.NombreIngles, e.Familia, e.Marca, e.Calidad, e.Categoria, e.RefCalidad, e.RefCategoria, e.ColorIngles, e.TallaIngles, e.Subfamilia, e.RefFamilia, e.RefSubfamilia, e.RefMarca, e.RefTemporada, e.Temporada, e.CodBarras, e.CodBarras2, e.CodBarrasCliente, clsCodBarras.Ean13(e.CodBarrasCliente), sPrecioDefectoCombinacion, dPrecioBaseCombinacion, NLote)

        'Añado las materias primas
        ConsultaSQL("SELECT MateriasPrimas.NMateriaPrima,ComposicionArticulos.ColorMP, ComposicionArticulos.Medida," & " ComposicionArticulos.Cantidad, MateriasPrimas.Nombre, " & " MateriasPrimas.Referencia" & " FROM ComposicionArticulos" & " INNER JOIN MateriasPrimas ON ComposicionArticulos.NMateriaPrima =" & " MateriasPrimas.NMateriaPrima" & " where composicionArticulos.NArticulo='" & SqlStr(NArticulo) & "' and composicionArticulos.Talla='" & SqlStr(Talla) & "' and composicionArticulos.Color='" & SqlStr(Color) & "'", Tabla2)
        ' Raw materials come from the composition of this exact article, size and color. A
        ' combination with no composition skips straight to the images.
        For Each Fila In Tabla2.Rows
            ' The printed quantity scales the composition quantity by CantidadMateriasPrimas: 0.5
            ' per unit with CantidadMateriasPrimas 4 gives 2.
            Aplicacion.ColaImpresionEtiquetasMateriasPrimasArticulo.AddColaImpresionEtiquetasMateriasPrimasArticuloRow(NArticulo, Talla, Color, Fila.Item("Referencia"), Fila.Item("Nombre"), Fila.Item("ColorMP"), CantidadMateriasPrimas * Fila.Item("Cantidad"), Fila.Item("Medida"), Fila.Item("NMateriaPrima"))

            'Verifico que exista la ficha técnica de materias primas, sino lo creo.
            ConsultaSQL("SELECT ValoresCaracteristicasEspeciales.Valor AS ValorCombo, CaracteristicasMateriasPrimas.NMAteriaPrima, CaracteristicasMateriasPrimas.Indice, " & " CaracteristicasMateriasPrimas.NCaracteristica, CaracteristicasMateriasPrimas.Valor, CaracteristicasMateriasPrimas.NumImpresion, CaracteristicasMateriasPrimas.NomGrupo,  " & _
                  " CaracteristicasEspeciales.TipoDato " & _
                  "FROM CaracteristicasMateriasPrimas LEFT OUTER JOIN " & _
                  " ValoresCaracteristicasEspeciales ON CaracteristicasMateriasPrimas.Valor = cast(ValoresCaracteristicasEspeciales.Indice as varchar) AND  " & _
                  " CaracteristicasMateriasPrimas.NCaracteristica = ValoresCaracteristicasEspeciales.NCaracteristica LEFT OUTER JOIN " & _
                  " CaracteristicasEspeciales ON CaracteristicasMateriasPrimas.NCaracteristica = CaracteristicasEspeciales.Codigo" & _
                  " where nMateriaPrima='" & SqlStr(Fila.Item("NMateriaPrima")) & "' order by NumImpresion", Tabla)
            'Campos de la ficha técnica de la materia prima

            For Each FilaCaracteristica In Tabla.Rows
                ' TipoDato decides how a characteristic's value is shown. Types 0 and 1 use Valor
                ' as text, 2 turns it into "SI" or "NO", and 3 uses ValorCombo, the text of the
                ' list entry whose index equals Valor; the join compares Valor with that index
                ' cast to varchar.
                TipoDato = ExtraeCampo(FilaCaracteristica.Item("TipoDato"), 0, "dd/MM/yy")
                If TipoDato = 0 Then
                    Valor = ExtraeCampo(FilaCaracteristica.Item("Valor"), "", "dd/MM/yy")
                ElseIf TipoDato = 1 Then
                    Valor = ExtraeCampo(FilaCaracteristica.Item("Valor"), "", "dd/MM/yy")
                ElseIf TipoDato = 2 Then
                    ' Valor is compared with True, so boolean characteristics must hold something
                    ' that converts to Boolean. A stored "True" prints as "SI".
                    Valor = IIf(FilaCaracteristica.Item("Valor") = True, "SI", "NO")
                ElseIf TipoDato = 3 Then
                    Valor = ExtraeCampo(FilaCaracteristica.Item("ValorCombo"), "", "dd/MM/yy")
                End If

                ' NumImpresion chooses the slot. Rows are ordered by it, so when two
                ' characteristics share a number the later one overwrites the earlier. Numbers
                ' outside 1 to 100 match no branch and are left out.
                Campo = ExtraeCampo(FilaCaracteristica.Item("NumImpresion"), 0, "dd/MM/yy")
                If Campo = 1 Then
                    Campo1 = Valor
                ElseIf Campo = 2 Then
                    Campo2 = Valor
                ElseIf Campo = 3 Then
                    Campo3 = Valor
                ElseIf Campo = 4 Then
                    Campo4 = Valor
                ElseIf Campo = 5 Then
                    Campo5 = Valor
                ElseIf Campo = 6 Then
                    Campo6 = Valor
                ElseIf Campo = 7 Then
                    Campo7 = Valor
                ElseIf Campo = 8 Then
                    Campo8 = Valor
                ElseIf Campo = 9 Then
                    Campo9 = Valor
                ElseIf Campo = 10 Then
                    Campo10 = Valor
                ElseIf Campo = 11 Then
                    Campo11 = Valor
                ElseIf Campo = 12 Then
                    Campo12 = Valor
                ElseIf Campo = 13 Then
                    Campo13 = Valor
                ElseIf Campo = 14 Then
                    Campo14 = Valor
                ElseIf Campo = 15 Then
                    Campo15 = Valor
                ElseIf Campo = 16 Then
                    Campo16 = Valor
                ElseIf Campo = 17 Then
                    Campo17 = Valor
                ElseIf Campo = 18 Then
                    Campo18 = Valor
                ElseIf Campo = 19 Then
                    Campo19 = Valor
                ElseIf Campo = 20 Then
                    Campo20 = Valor
                ElseIf Campo = 21 Then
                    Campo21 = Valor
                ElseIf Campo = 22 Then
                    Campo22 = Valor
                ElseIf Campo = 23 Then
                    Campo23 = Valor
                ElseIf Campo = 24 Then
                    Campo24 = Valor
                ElseIf Campo = 25 Then
                    Campo25 = Valor
                ElseIf Campo = 26 Then
                    Campo26 = Valor
                ElseIf Campo = 27 Then
                    Campo27 = Valor
                ElseIf Campo = 28 Then
                    Campo28 = Valor
                ElseIf Campo = 29 Then
                    Campo29 = Valor
                ElseIf Campo = 30 Then
                    Campo30 = Valor
                ElseIf Campo = 31 Then
                    Campo31 = Valor
                ElseIf Campo = 32 Then
                    Campo32 = Valor
                ElseIf Campo = 33 Then
                    Campo33 = Valor
                ElseIf Campo = 34 Then
                    Campo34 = Valor
                ElseIf Campo = 35 Then
                    Campo35 = Valor
                ElseIf Campo = 36 Then
                    Campo36 = Valor
                ElseIf Campo = 37 Then
                    Campo37 = Valor
                ElseIf Campo = 38 Then
                    Campo38 = Valor
                ElseIf Campo = 39 Then
                    Campo39 = Valor
                ElseIf Campo = 40 Then
                    Campo40 = Valor
                ElseIf Campo = 41 Then
                    Campo41 = Valor
                ElseIf Campo = 42 Then
                    Campo42 = Valor
                ElseIf Campo = 43 Then
                    Campo43 = Valor
                ElseIf Campo = 44 Then
                    Campo44 = Valor
                ElseIf Campo = 45 Then
                    Campo45 = Valor
                ElseIf Campo = 46 Then
                    Campo46 = Valor
                ElseIf Campo = 47 Then
                    Campo47 = Valor
                ElseIf Campo = 48 Then
                    Campo48 = Valor
                ElseIf Campo = 49 Then
                    Campo49 = Valor
                ElseIf Campo = 50 Then
                    Campo50 = Valor
                ElseIf Campo = 51 Then
                    Campo51 = Valor
                ElseIf Campo = 52 Then
                    Campo52 = Valor
                ElseIf Campo = 53 Then
                    Campo53 = Valor
                ElseIf Campo = 54 Then
                    Campo54 = Valor
                ElseIf Campo = 55 Then
                    Campo55 = Valor
                ElseIf Campo = 56 Then
                    Campo56 = Valor
                ElseIf Campo = 57 Then
                    Campo57 = Valor
                ElseIf Campo = 58 Then
                    Campo58 = Valor
                ElseIf Campo = 59 Then
                    Campo59 = Valor
                ElseIf Campo = 60 Then
                    Campo60 = Valor
                ElseIf Campo = 61 Then
                    Campo61 = Valor
                ElseIf Campo = 62 Then
                    Campo62 = Valor
                ElseIf Campo = 63 Then
                    Campo63 = Valor
                ElseIf Campo = 64 Then
                    Campo64 = Valor
                ElseIf Campo = 65 Then
                    Campo65 = Valor
                ElseIf Campo = 66 Then
                    Campo66 = Valor
                ElseIf Campo = 67 Then
                    Campo67 = Valor
                ElseIf Campo = 68 Then
                    Campo68 = Valor
                ElseIf Campo = 69 Then
                    Campo69 = Valor
                ElseIf Campo = 70 Then
                    Campo70 = Valor
                ElseIf Campo = 71 Then
                    Campo71 = Valor
                ElseIf Campo = 72 Then
                    Campo72 = Valor
                ElseIf Campo = 73 Then
                    Campo73 = Valor
                ElseIf Campo = 74 Then
                    Campo74 = Valor
                ElseIf Campo = 75 Then
                    Campo75 = Valor
                ElseIf Campo = 76 Then
                    Campo76 = Valor
                ElseIf Campo = 77 Then
                    Campo77 = Valor
                ElseIf Campo = 78 Then
                    Campo78 = Valor
                ElseIf Campo = 79 Then
                    Campo79 = Valor
                ElseIf Campo = 80 Then
                    Campo80 = Valor
                ElseIf Campo = 81 Then
                    Campo81 = Valor
                ElseIf Campo = 82 Then
                    Campo82 = Valor
                ElseIf Campo = 83 Then
                    Campo83 = Valor
                ElseIf Campo = 84 Then
                    Campo84 = Valor
                ElseIf Campo = 85 Then
                    Campo85 = Valor
                ElseIf Campo = 86 Then
                    Campo86 = Valor
                ElseIf Campo = 87 Then
                    Campo87 = Valor
                ElseIf Campo = 88 Then
                    Campo88 = Valor
                ElseIf Campo = 89 Then
                    Campo89 = Valor
                ElseIf Campo = 90 Then
                    Campo90 = Valor
                ElseIf Campo = 91 Then
                    Campo91 = Valor
                ElseIf Campo = 92 Then
                    Campo92 = Valor
                ElseIf Campo = 93 Then
                    Campo93 = Valor
                ElseIf Campo = 94 Then
                    Campo94 = Valor
                ElseIf Campo = 95 Then
                    Campo95 = Valor
                ElseIf Campo = 96 Then
                    Campo96 = Valor
                ElseIf Campo = 97 Then
                    Campo97 = Valor
                ElseIf Campo = 98 Then
                    Campo98 = Valor
                ElseIf Campo = 99 Then
                    Campo99 = Valor
                ElseIf Campo = 100 Then
                    Campo100 = Valor
                End If


            Next
            ' Valor is emptied before the sheet is stored, so the next raw material doesn't begin
            ' with this one's last value.
            Valor = ""
            ' Each raw material's sheet is kept once in the application-wide table. The view
            ' filters by code, and ToTable gives a copy used only for counting; updates go through
            ' the view's first row, which is the live row in Aplicacion's table.
            VistaDatos = New DataView(Aplicacion.FichaTecnicaImpresionEtiquetasMateriasPrimas)
            VistaDatos.RowFilter = "NMateriaPrima='" & Fila.Item("NMateriaPrima") & "'"
            TablaFichaMP = VistaDatos.ToTable

            ' A raw material used by several articles keeps a single sheet row, which is added the
            ' first time and refreshed on every later call.
            If TablaFichaMP.Rows.Count = 0 Then

                ' A new row takes the raw-material code followed by the hundred slots in order.
                Aplicacion.FichaTecnicaImpresionEtiquetasMateriasPrimas.AddFTMateriasPrimasEtiquetasRow(Fila.Item("NMateriaPrima"), _
                                                                                          Campo1, _
                                                                                          Campo2, _
                                                                                          Campo3, _
                                                                                          Campo4, _
                                                                                          Campo5, _
                                                                                          Campo6, _
                                                                                          Campo7, _
                                                                                          Campo8, _
                                                                                          Campo9, _
                                                                                          Campo10, _
                                                                                          Campo11, _
                                                                                          Campo12, _
                                                                                          Campo13, _
                                                                                          Campo14, _
                                                                                          Campo15, _
                                                                                          Campo16, _
                                                                                          Campo17, _
                                                                                          Campo18, _
                                                                                          Campo19, _
                                                                                          Campo20, _
                                                                                          Campo21, _
                                                                                          Campo22, _
                                                                                          Campo23, _
                                                                                          Campo24, _
                                                                                          Campo25, _
                                                                                          Campo26, _
                                                                                          Campo27, _
                                                                                          Campo28, _
                                                                                          Campo29, _
                                                                                          Campo30, _
                                                                                          Campo31, _
                                                                                          Campo32, _
                                                                                          Campo33, _
                                                                                          Campo34, _
                                                                                          Campo35, _
                                                                                          Campo36, _
                                                                                          Campo37, _
                                                                                          Campo38, _
                                                                                          Campo39, _
                                                                                          Campo40, _
                                                                                          Campo41, _
                                                                                          Campo42, _
                                                                                          Campo43, _
                                                                                          Campo44, _
                                                                                          Campo45, _
                                                                                          Campo46, _
                                                                                          Campo47, _
                                                                                          Campo48, _
                                                                                          Campo49, _
                                                                                          Campo50, _
                                                                                          Campo51, _
                                                                                          Campo52, _
                                                                                          Campo53, _
                                                                                          Campo54, _
                                                                                          Campo55, _
                                                                                          Campo56, _
                                                                                          Campo57, _
                                                                                          Campo58, _
                                                                                          Campo59, _
                                                                                          Campo60, _
                                                                                          Campo61, _
                                                                                          Campo62, _
                                                                                          Campo63, _
                                                                                          Campo64, _
                                                                                          Campo65, _
                                                                                          Campo66, _
                                                                                          Campo67, _
                                                                                          Campo68, _
                                                                                          Campo69, _
                                                                                          Campo70, _
                                                                                          Campo71, _
                                                                                          Campo72, _
                                                                                          Campo73, _
                                                                                          Campo74, _
                                                                                          Campo75, _
                                                                                          Campo76, _
                                                                                          Campo77, _
                                                                                          Campo78, _
                                                                                          Campo79, _
                                                                                          Campo80, _
                                                                                          Campo81, _
                                                                                          Campo82, _
                                                                                          Campo83, _
                                                                                          Campo84, _
                                                                                          Campo85, _
                                                                                          Campo86, _
                                                                                          Campo87, _
                                                                                          Campo88, _
                                                                                          Campo89, _
                                                                                          Campo90, _
                                                                                          Campo91, _
                                                                                          Campo92, _
                                                                                          Campo93, _
                                                                                          Campo94, _
                                                                                          Campo95, _
                                                                                          Campo96, _
                                                                                          Campo97, _
                                                                                          Campo98, _
                                                                                          Campo99, _
                                                                                          Campo100)
            Else
                ' All hundred columns are rewritten from the slots, so values from an earlier
                ' refresh are replaced, not merged.
                VistaDatos.Item(0).Row.Item("Campo1") = Campo1
                VistaDatos.Item(0).Row.Item("Campo2") = Campo2
                VistaDatos.Item(0).Row.Item("Campo3") = Campo3
                VistaDatos.Item(0).Row.Item("Campo4") = Campo4
                VistaDatos.Item(0).Row.Item("Campo5") = Campo5
                VistaDatos.Item(0).Row.Item("Campo6") = Campo6
                VistaDatos.Item(0).Row.Item("Campo7") = Campo7
                VistaDatos.Item(0).Row.Item("Campo8") = Campo8
                VistaDatos.Item(0).Row.Item("Campo9") = Campo9
                VistaDatos.Item(0).Row.Item("Campo10") = Campo10
                VistaDatos.Item(0).Row.Item("Campo11") = Campo11
                VistaDatos.Item(0).Row.Item("Campo12") = Campo12
                VistaDatos.Item(0).Row.Item("Campo13") = Campo13
                VistaDatos.Item(0).Row.Item("Campo14") = Campo14
                VistaDatos.Item(0).Row.Item("Campo15") = Campo15
                VistaDatos.Item(0).Row.Item("Campo16") = Campo16
                VistaDatos.Item(0).Row.Item("Campo17") = Campo17
                VistaDatos.Item(0).Row.Item("Campo18") = Campo18
                VistaDatos.Item(0).Row.Item("Campo19") = Campo19
                VistaDatos.Item(0).Row.Item("Campo20") = Campo20
                VistaDatos.Item(0).Row.Item("Campo21") = Campo21
                VistaDatos.Item(0).Row.Item("Campo22") = Campo22
                VistaDatos.Item(0).Row.Item("Campo23") = Campo23
                VistaDatos.Item(0).Row.Item("Campo24") = Campo24
                VistaDatos.Item(0).Row.Item("Campo25") = Campo25
                VistaDatos.Item(0).Row.Item("Campo26") = Campo26
                VistaDatos.Item(0).Row.Item("Campo27") = Campo27
                VistaDatos.Item(0).Row.Item("Campo28") = Campo28
                VistaDatos.Item(0).Row.Item("Campo29") = Campo29
                VistaDatos.Item(0).Row.Item("Campo30") = Campo30
                VistaDatos.Item(0).Row.Item("Campo31") = Campo31
                VistaDatos.Item(0).Row.Item("Campo32") = Campo32
                VistaDatos.Item(0).Row.Item("Campo33") = Campo33
                VistaDatos.Item(0).Row.Item("Campo34") = Campo34
                VistaDatos.Item(0).Row.Item("Campo35") = Campo35
                VistaDatos.Item(0).Row.Item("Campo36") = Campo36
                VistaDatos.Item(0).Row.Item("Campo37") = Campo37
                VistaDatos.Item(0).Row.Item("Campo38") = Campo38
                VistaDatos.Item(0).Row.Item("Campo39") = Campo39
                VistaDatos.Item(0).Row.Item("Campo40") = Campo40
                VistaDatos.Item(0).Row.Item("Campo41") = Campo41
                VistaDatos.Item(0).Row.Item("Campo42") = Campo42
                VistaDatos.Item(0).Row.Item("Campo43") = Campo43
                VistaDatos.Item(0).Row.Item("Campo44") = Campo44
                VistaDatos.Item(0).Row.Item("Campo45") = Campo45
                VistaDatos.Item(0).Row.Item("Campo46") = Campo46
                VistaDatos.Item(0).Row.Item("Campo47") = Campo47
                VistaDatos.Item(0).Row.Item("Campo48") = Campo48
                VistaDatos.Item(0).Row.Item("Campo49") = Campo49
                VistaDatos.Item(0).Row.Item("Campo50") = Campo50
                VistaDatos.Item(0).Row.Item("Campo51") = Campo51
                VistaDatos.Item(0).Row.Item("Campo52") = Campo52
                VistaDatos.Item(0).Row.Item("Campo53") = Campo53
                VistaDatos.Item(0).Row.Item("Campo54") = Campo54
                VistaDatos.Item(0).Row.Item("Campo55") = Campo55
                VistaDatos.Item(0).Row.Item("Campo56") = Campo56
                VistaDatos.Item(0).Row.Item("Campo57") = Campo57
                VistaDatos.Item(0).Row.Item("Campo58") = Campo58
                VistaDatos.Item(0).Row.Item("Campo59") = Campo59
                VistaDatos.Item(0).Row.Item("Campo60") = Campo60
                VistaDatos.Item(0).Row.Item("Campo61") = Campo61
                VistaDatos.Item(0).Row.Item("Campo62") = Campo62
                VistaDatos.Item(0).Row.Item("Campo63") = Campo63
                VistaDatos.Item(0).Row.Item("Campo64") = Campo64
                VistaDatos.Item(0).Row.Item("Campo65") = Campo65
                VistaDatos.Item(0).Row.Item("Campo66") = Campo66
                VistaDatos.Item(0).Row.Item("Campo67") = Campo67
                VistaDatos.Item(0).Row.Item("Campo68") = Campo68
                VistaDatos.Item(0).Row.Item("Campo69") = Campo69
                VistaDatos.Item(0).Row.Item("Campo70") = Campo70
                VistaDatos.Item(0).Row.Item("Campo71") = Campo71
                VistaDatos.Item(0).Row.Item("Campo72") = Campo72
                VistaDatos.Item(0).Row.Item("Campo73") = Campo73
                VistaDatos.Item(0).Row.Item("Campo74") = Campo74
                VistaDatos.Item(0).Row.Item("Campo75") = Campo75
                VistaDatos.Item(0).Row.Item("Campo76") = Campo76
                VistaDatos.Item(0).Row.Item("Campo77") = Campo77
                VistaDatos.Item(0).Row.Item("Campo78") = Campo78
                VistaDatos.Item(0).Row.Item("Campo79") = Campo79
                VistaDatos.Item(0).Row.Item("Campo80") = Campo80
                VistaDatos.Item(0).Row.Item("Campo81") = Campo81
                VistaDatos.Item(0).Row.Item("Campo82") = Campo82
                VistaDatos.Item(0).Row.Item("Campo83") = Campo83
                VistaDatos.Item(0).Row.Item("Campo84") = Campo84
                VistaDatos.Item(0).Row.Item("Campo85") = Campo85
                VistaDatos.Item(0).Row.Item("Campo86") = Campo86
                VistaDatos.Item(0).Row.Item("Campo87") = Campo87
                VistaDatos.Item(0).Row.Item("Campo88") = Campo88
                VistaDatos.Item(0).Row.Item("Campo89") = Campo89
                VistaDatos.Item(0).Row.Item("Campo90") = Campo90
                VistaDatos.Item(0).Row.Item("Campo91") = Campo91
                VistaDatos.Item(0).Row.Item("Campo92") = Campo92
                VistaDatos.Item(0).Row.Item("Campo93") = Campo93
                VistaDatos.Item(0).Row.Item("Campo94") = Campo94
                VistaDatos.Item(0).Row.Item("Campo95") = Campo95
                VistaDatos.Item(0).Row.Item("Campo96") = Campo96
                VistaDatos.Item(0).Row.Item("Campo97") = Campo97
                VistaDatos.Item(0).Row.Item("Campo98") = Campo98
                VistaDatos.Item(0).Row.Item("Campo99") = Campo99
                VistaDatos.Item(0).Row.Item("Campo100") = Campo100
            End If
            ' The slots are emptied once the sheet is written, so the next raw material and the article's
            ' own sheet start with none of this one's values.
            Campo1 = Nothing : Campo2 = Nothing : Campo3 = Nothing : Campo4 = Nothing : Campo5 = Nothing : Campo6 = Nothing : Campo7 = Nothing : Campo8 = Nothing : Campo9 = Nothing : Campo10 = Nothing
            Campo11 = Nothing : Campo12 = Nothing : Campo13 = Nothing : Campo14 = Nothing : Campo15 = Nothing : Campo16 = Nothing : Campo17 = Nothing : Campo18 = Nothing : Campo19 = Nothing : Campo20 = Nothing
            Campo21 = Nothing : Campo22 = Nothing : Campo23 = Nothing : Campo24 = Nothing : Campo25 = Nothing : Campo26 = Nothing : Campo27 = Nothing : Campo28 = Nothing : Campo29 = Nothing : Campo30 = Nothing
            Campo31 = Nothing : Campo32 = Nothing : Campo33 = Nothing : Campo34 = Nothing : Campo35 = Nothing : Campo36 = Nothing : Campo37 = Nothing : Campo38 = Nothing : Campo39 = Nothing : Campo40 = Nothing
            Campo41 = Nothing : Campo42 = Nothing : Campo43 = Nothing : Campo44 = Nothing : Campo45 = Nothing : Campo46 = Nothing : Campo47 = Nothing : Campo48 = Nothing : Campo49 = Nothing : Campo50 = Nothing
            Campo51 = Nothing : Campo52 = Nothing : Campo53 = Nothing : Campo54 = Nothing : Campo55 = Nothing : Campo56 = Nothing : Campo57 = Nothing : Campo58 = Nothing : Campo59 = Nothing : Campo60 = Nothing
            Campo61 = Nothing : Campo62 = Nothing : Campo63 = Nothing : Campo64 = Nothing : Campo65 = Nothing : Campo66 = Nothing : Campo67 = Nothing : Campo68 = Nothing : Campo69 = Nothing : Campo70 = Nothing
            Campo71 = Nothing : Campo72 = Nothing : Campo73 = Nothing : Campo74 = Nothing : Campo75 = Nothing : Campo76 = Nothing : Campo77 = Nothing : Campo78 = Nothing : Campo79 = Nothing : Campo80 = Nothing
            Campo81 = Nothing : Campo82 = Nothing : Campo83 = Nothing : Campo84 = Nothing : Campo85 = Nothing : Campo86 = Nothing : Campo87 = Nothing : Campo88 = Nothing : Campo89 = Nothing : Campo90 = Nothing
            Campo91 = Nothing : Campo92 = Nothing : Campo93 = Nothing : Campo94 = Nothing : Campo95 = Nothing : Campo96 = Nothing : Campo97 = Nothing : Campo98 = Nothing : Campo99 = Nothing : Campo100 = Nothing

        Next

        'Añado las imágenes
        ConsultaSQL("Select * from imagenes" & " where nArticulo='" & SqlStr(NArticulo) & "' order by NumImpresion", Tabla2)
        ' Images ordered by NumImpresion fill slots 1 to 20. Numbers outside that range are left
        ' out, and a repeated number keeps the last image read.
        For Each Fila In Tabla2.Rows
            ' The Imagen column is assigned straight to a Byte() slot, so it must hold binary
            ' data.
            Campo = ExtraeCampo(Fila.Item("NumImpresion"), 0, "dd/MM/yy")
            If Campo = 1 Then
                Img1 = Fila.Item("Imagen")
            ElseIf Campo = 2 Then
                Img2 = Fila.Item("Imagen")
            ElseIf Campo = 3 Then
                Img3 = Fila.Item("Imagen")
            ElseIf Campo = 4 Then
                Img4 = Fila.Item("Imagen")
            ElseIf Campo = 5 Then
                Img5 = Fila.Item("Imagen")
            ElseIf Campo = 6 Then
                Img6 = Fila.Item("Imagen")
            ElseIf Campo = 7 Then
                Img7 = Fila.Item("Imagen")
            ElseIf Campo = 8 Then
                Img8 = Fila.Item("Imagen")
            ElseIf Campo = 9 Then
                Img9 = Fila.Item("Imagen")
            ElseIf Campo = 10 Then
                Img10 = Fila.Item("Imagen")
            ElseIf Campo = 11 Then
                Img11 = Fila.Item("Imagen")
            ElseIf Campo = 12 Then
                Img12 = Fila.Item("Imagen")
            ElseIf Campo = 13 Then
                Img13 = Fila.Item("Imagen")
            ElseIf Campo = 14 Then
                Img14 = Fila.Item("Imagen")
            ElseIf Campo = 15 Then
                Img15 = Fila.Item("Imagen")
            ElseIf Campo = 16 Then
                Img16 = Fila.Item("Imagen")
            ElseIf Campo = 17 Then
                Img17 = Fila.Item("Imagen")
            ElseIf Campo = 18 Then
                Img18 = Fila.Item("Imagen")
            ElseIf Campo = 19 Then
                Img19 = Fila.Item("Imagen")
            ElseIf Campo = 20 Then
                Img20 = Fila.Item("Imagen")
            End If
        Next

        'Verifico que existan las imágenes del artículo, sino las creo, sino las actualizo
        VistaDatosImg = New DataView(Aplicacion.ImagenesImpresionEtiquetasArticulos)
        ' Images are keyed only by article code, not by size or color, so one row serves every
        ' combination of the article.
        VistaDatosImg.RowFilter = "NArticulo='" & NArticulo & "'"
        TablaImg = VistaDatosImg.ToTable

        ' Added when the article has no image row yet; otherwise the existing row is refreshed.
        If TablaImg.Rows.Count = 0 Then

            Aplicacion.ImagenesImpresionEtiquetasArticulos.AddImagenesArticulosEtiquetasRow(Img1, Img2, Img3, Img4, Img5, Img6, Img7, Img8, Img9, Img10, Img11, Img12, Img13, Img14, Img15, Img16, Img17, Img18, Img19, Img20, NArticulo)
        Else
            ' All twenty columns are rewritten, so a slot with no image goes back to the blank
            ' image instead of keeping an older one.
            VistaDatosImg.Item(0).Row.Item("Imagen1") = Img1
            VistaDatosImg.Item(0).Row.Item("Imagen2") = Img2
            VistaDatosImg.Item(0).Row.Item("Imagen3") = Img3
            VistaDatosImg.Item(0).Row.Item("Imagen4") = Img4
            VistaDatosImg.Item(0).Row.Item("Imagen5") = Img5
            VistaDatosImg.Item(0).Row.Item("Imagen6") = Img6
            VistaDatosImg.Item(0).Row.Item("Imagen7") = Img7
            VistaDatosImg.Item(0).Row.Item("Imagen8") = Img8
            VistaDatosImg.Item(0).Row.Item("Imagen9") = Img9
            VistaDatosImg.Item(0).Row.Item("Imagen10") = Img10
            VistaDatosImg.Item(0).Row.Item("Imagen11") = Img11
            VistaDatosImg.Item(0).Row.Item("Imagen12") = Img12
            VistaDatosImg.Item(0).Row.Item("Imagen13") = Img13
            VistaDatosImg.Item(0).Row.Item("Imagen14") = Img14
            VistaDatosImg.Item(0).Row.Item("Imagen15") = Img15
            VistaDatosImg.Item(0).Row.Item("Imagen16") = Img16
            VistaDatosImg.Item(0).Row.Item("Imagen17") = Img17
            VistaDatosImg.Item(0).Row.Item("Imagen18") = Img18
            VistaDatosImg.Item(0).Row.Item("Imagen19") = Img19
            VistaDatosImg.Item(0).Row.Item("Imagen20") = Img20
        End If

        'Añado el resto de la ficha técnica del artículo

        ConsultaSQL("SELECT ValoresCaracteristicasEspeciales.Valor AS ValorCombo, CaracteristicasArticulosCompraVenta.NArticulo, CaracteristicasArticulosCompraVenta.Indice, " & " CaracteristicasArticulosCompraVenta.NCaracteristica, CaracteristicasArticulosCompraVenta.Valor, CaracteristicasArticulosCompraVenta.Talla,  " & " CaracteristicasArticulosCompraVenta.Color, CaracteristicasArticulosCompraVenta.NumImpresion, CaracteristicasArticulosCompraVenta.NomGrupo,  " & _
              " CaracteristicasEspeciales.TipoDato" & _
              " FROM CaracteristicasArticulosCompraVenta LEFT OUTER JOIN " & _
              " ValoresCaracteristicasEspeciales ON CaracteristicasArticulosCompraVenta.Valor" & _
              " = cast(ValoresCaracteristicasEspeciales.Indice as varchar) AND  " & _
              " CaracteristicasArticulosCompraVenta.NCaracteristica = ValoresCaracteristicasEspeciales.NCaracteristica" & _
              " LEFT OUTER JOIN " & _
              " CaracteristicasEspeciales ON CaracteristicasArticulosCompraVenta.NCaracteristica" & _
              " = CaracteristicasEspeciales.Codigo where nArticulo='" & SqlStr(NArticulo) & "' and Talla='" & SqlStr(Talla) & "' and Color='" & SqlStr(Color) & "' order by NumImpresion", Tabla2)


        ' Campo first holds the TipoDato and is then reused for NumImpresion. The value rules
        ' match the raw-material sheet above.
        For Each Fila In Tabla2.Rows
            Campo = ExtraeCampo(Fila.Item("TipoDato"), 0, "dd/MM/yy")
            If Campo = 0 Then
                Valor = ExtraeCampo(Fila.Item("Valor"), "", "dd/MM/yy")
            ElseIf Campo = 1 Then
                Valor = ExtraeCampo(Fila.Item("Valor"), "", "dd/MM/yy")
            ElseIf Campo = 2 Then
                Valor = IIf(Fila.Item("Valor") = True, "SI", "NO")
            ElseIf Campo = 3 Then
                Valor = ExtraeCampo(Fila.Item("ValorCombo"), "", "dd/MM/yy")
            End If

            ' The slots start empty here. They are declared as Nothing and cleared after each raw
            ' material, so only this article's own characteristics fill them.
            Campo = ExtraeCampo(Fila.Item("NumImpresion"), 0, "dd/MM/yy")
            If Campo = 1 Then
                Campo1 = Valor
            ElseIf Campo = 2 Then
                Campo2 = Valor
            ElseIf Campo = 3 Then
                Campo3 = Valor
            ElseIf Campo = 4 Then
                Campo4 = Valor
            ElseIf Campo = 5 Then
                Campo5 = Valor
            ElseIf Campo = 6 Then
                Campo6 = Valor
            ElseIf Campo = 7 Then
                Campo7 = Valor
            ElseIf Campo = 8 Then
                Campo8 = Valor
            ElseIf Campo = 9 Then
                Campo9 = Valor
            ElseIf Campo = 10 Then
                Campo10 = Valor
            ElseIf Campo = 11 Then
                Campo11 = Valor
            ElseIf Campo = 12 Then
                Campo12 = Valor
            ElseIf Campo = 13 Then
                Campo13 = Valor
            ElseIf Campo = 14 Then
                Campo14 = Valor
            ElseIf Campo = 15 Then
                Campo15 = Valor
            ElseIf Campo = 16 Then
                Campo16 = Valor
            ElseIf Campo = 17 Then
                Campo17 = Valor
            ElseIf Campo = 18 Then
                Campo18 = Valor
            ElseIf Campo = 19 Then
                Campo19 = Valor
            ElseIf Campo = 20 Then
                Campo20 = Valor
            ElseIf Campo = 21 Then
                Campo21 = Valor
            ElseIf Campo = 22 Then
                Campo22 = Valor
            ElseIf Campo = 23 Then
                Campo23 = Valor
            ElseIf Campo = 24 Then
                Campo24 = Valor
            ElseIf Campo = 25 Then
                Campo25 = Valor
            ElseIf Campo = 26 Then
                Campo26 = Valor
            ElseIf Campo = 27 Then
                Campo27 = Valor
            ElseIf Campo = 28 Then
                Campo28 = Valor
            ElseIf Campo = 29 Then
                Campo29 = Valor
            ElseIf Campo = 30 Then
                Campo30 = Valor
            ElseIf Campo = 31 Then
                Campo31 = Valor
            ElseIf Campo = 32 Then
                Campo32 = Valor
            ElseIf Campo = 33 Then
                Campo33 = Valor
            ElseIf Campo = 34 Then
                Campo34 = Valor
            ElseIf Campo = 35 Then
                Campo35 = Valor
            ElseIf Campo = 36 Then
                Campo36 = Valor
            ElseIf Campo = 37 Then
                Campo37 = Valor
            ElseIf Campo = 38 Then
                Campo38 = Valor
            ElseIf Campo = 39 Then
                Campo39 = Valor
            ElseIf Campo = 40 Then
                Campo40 = Valor
            ElseIf Campo = 41 Then
                Campo41 = Valor
            ElseIf Campo = 42 Then
                Campo42 = Valor
            ElseIf Campo = 43 Then
                Campo43 = Valor
            ElseIf Campo = 44 Then
                Campo44 = Valor
            ElseIf Campo = 45 Then
                Campo45 = Valor
            ElseIf Campo = 46 Then
                Campo46 = Valor
            ElseIf Campo = 47 Then
                Campo47 = Valor
            ElseIf Campo = 48 Then
                Campo48 = Valor
            ElseIf Campo = 49 Then
                Campo49 = Valor
            ElseIf Campo = 50 Then
                Campo50 = Valor
            ElseIf Campo = 51 Then
                Campo51 = Valor
            ElseIf Campo = 52 Then
                Campo52 = Valor
            ElseIf Campo = 53 Then
                Campo53 = Valor
            ElseIf Campo = 54 Then
                Campo54 = Valor
            ElseIf Campo = 55 Then
                Campo55 = Valor
            ElseIf Campo = 56 Then
                Campo56 = Valor
            ElseIf Campo = 57 Then
                Campo57 = Valor
            ElseIf Campo = 58 Then
                Campo58 = Valor
            ElseIf Campo = 59 Then
                Campo59 = Valor
            ElseIf Campo = 60 Then
                Campo60 = Valor
            ElseIf Campo = 61 Then
                Campo61 = Valor
            ElseIf Campo = 62 Then
                Campo62 = Valor
            ElseIf Campo = 63 Then
                Campo63 = Valor
            ElseIf Campo = 64 Then
                Campo64 = Valor
            ElseIf Campo = 65 Then
                Campo65 = Valor
            ElseIf Campo = 66 Then
                Campo66 = Valor
            ElseIf Campo = 67 Then
                Campo67 = Valor
            ElseIf Campo = 68 Then
                Campo68 = Valor
            ElseIf Campo = 69 Then
                Campo69 = Valor
            ElseIf Campo = 70 Then
                Campo70 = Valor
            ElseIf Campo = 71 Then
                Campo71 = Valor
            ElseIf Campo = 72 Then
                Campo72 = Valor
            ElseIf Campo = 73 Then
                Campo73 = Valor
            ElseIf Campo = 74 Then
                Campo74 = Valor
            ElseIf Campo = 75 Then
                Campo75 = Valor
            ElseIf Campo = 76 Then
                Campo76 = Valor
            ElseIf Campo = 77 Then
                Campo77 = Valor
            ElseIf Campo = 78 Then
                Campo78 = Valor
            ElseIf Campo = 79 Then
                Campo79 = Valor
            ElseIf Campo = 80 Then
                Campo80 = Valor
            ElseIf Campo = 81 Then
                Campo81 = Valor
            ElseIf Campo = 82 Then
                Campo82 = Valor
            ElseIf Campo = 83 Then
                Campo83 = Valor
            ElseIf Campo = 84 Then
                Campo84 = Valor
            ElseIf Campo = 85 Then
                Campo85 = Valor
            ElseIf Campo = 86 Then
                Campo86 = Valor
            ElseIf Campo = 87 Then
                Campo87 = Valor
            ElseIf Campo = 88 Then
                Campo88 = Valor
            ElseIf Campo = 89 Then
                Campo89 = Valor
            ElseIf Campo = 90 Then
                Campo90 = Valor
            ElseIf Campo = 91 Then
                Campo91 = Valor
            ElseIf Campo = 92 Then
                Campo92 = Valor
            ElseIf Campo = 93 Then
                Campo93 = Valor
            ElseIf Campo = 94 Then
                Campo94 = Valor
            ElseIf Campo = 95 Then
                Campo95 = Valor
            ElseIf Campo = 96 Then
                Campo96 = Valor
            ElseIf Campo = 97 Then
                Campo97 = Valor
            ElseIf Campo = 98 Then
                Campo98 = Valor
            ElseIf Campo = 99 Then
                Campo99 = Valor
            ElseIf Campo = 100 Then
                Campo100 = Valor
            End If


        Next

        'Verifico que exista la ficha técnica de artículos, sino lo creo.
        VistaDatos = New DataView(Aplicacion.FichaTecnicaImpresionEtiquetasArticulos)
        With VistaDatos
            ' The article sheet is keyed by article, size and color, unlike the image row, which
            ' is keyed by article alone.
            .RowFilter = "NArticulo='" & NArticulo & "' and Talla='" & Talla & "' and Color='" & Color & "'"
        End With

        ' Tabla2 is reused to hold a copy of the filtered rows, used only to decide between adding
        ' and updating.
        Tabla2 = VistaDatos.ToTable

        ' The sheet row is added the first time this combination is buffered and refreshed on
        ' every later call.
        If Tabla2.Rows.Count = 0 Then

            ' The typed Add method takes Color before Talla, the reverse of the order in this
            ' method's parameters.
            Aplicacion.FichaTecnicaImpresionEtiquetasArticulos.AddFTArticulosEtiquetasRow(NArticulo, Color, Talla, _
                                                                                     Campo1, _
                                                                                      Campo2, _
                                                                                      Campo3, _
                                                                                      Campo4, _
                                                                                      Campo5, _
                                                                                      Campo6, _
                                                                                      Campo7, _
                                                                                      Campo8, _
                                                                                      Campo9, _
                                                                                      Campo10, _
                                                                                      Campo11, _
                                                                                      Campo12, _
                                                                                      Campo13, _
                                                                                      Campo14, _
                                                                                      Campo15, _
                                                                                      Campo16, _
                                                                                      Campo17, _
                                                                                      Campo18, _
                                                                                      Campo19, _
                                                                                      Campo20, _
                                                                                      Campo21, _
                                                                                      Campo22, _
                                                                                      Campo23, _
                                                                                      Campo24, _
                                                                                      Campo25, _
                                                                                      Campo26, _
                                                                                      Campo27, _
                                                                                      Campo28, _
                                                                                      Campo29, _
                                                                                      Campo30, _
                                                                                      Campo31, _
                                                                                      Campo32, _
                                                                                      Campo33, _
                                                                                      Campo34, _
                                                                                      Campo35, _
                                                                                      Campo36, _
                                                                                      Campo37, _
                                                                                      Campo38, _
                                                                                      Campo39, _
                                                                                      Campo40, _
                                                                                      Campo41, _
                                                                                      Campo42, _
                                                                                      Campo43, _
                                                                                      Campo44, _
                                                                                      Campo45, _
                                                                                      Campo46, _
                                                                                      Campo47, _
                                                                                      Campo48, _
                                                                                      Campo49, _
                                                                                      Campo50, _
                                                                                      Campo51, _
                                                                                      Campo52, _
                                                                                      Campo53, _
                                                                                      Campo54, _
                                                                                      Campo55, _
                                                                                      Campo56, _
                                                                                      Campo57, _
                                                                                      Campo58, _
                                                                                      Campo59, _
                                                                                      Campo60, _
                                                                                      Campo61, _
                                                                                      Campo62, _
                                                                                      Campo63, _
                                                                                      Campo64, _
                                                                                      Campo65, _
                                                                                      Campo66, _
                                                                                      Campo67, _
                                                                                      Campo68, _
                                                                                      Campo69, _
                                                                                      Campo70, _
                                                                                      Campo71, _
                                                                                      Campo72, _
                                                                                      Campo73, _
                                                                                      Campo74, _
                                                                                      Campo75, _
                                                                                      Campo76, _
                                                                                      Campo77, _
                                                                                      Campo78, _
                                                                                      Campo79, _
                                                                                      Campo80, _
                                                                                      Campo81, _
                                                                                      Campo82, _
                                                                                      Campo83, _
                                                                                      Campo84, _
                                                                                      Campo85, _
                                                                                      Campo86, _
                                                                                      Campo87, _
                                                                                      Campo88, _
                                                                                      Campo89, _
                                                                                      Campo90, _
                                                                                      Campo91, _
                                                                                      Campo92, _
                                                                                      Campo93, _
                                                                                      Campo94, _
                                                                                      Campo95, _
                                                                                      Campo96, _
                                                                                      Campo97, _
                                                                                      Campo98, _
                                                                                      Campo99, _
                                                                                      Campo100)
        Else
            ' All hundred columns are rewritten from the slots, so characteristics removed from
            ' the article since the last call don't keep their old values.
            VistaDatos.Item(0).Row.Item("Campo1") = Campo1
            VistaDatos.Item(0).Row.Item("Campo2") = Campo2
            VistaDatos.Item(0).Row.Item("Campo3") = Campo3
            VistaDatos.Item(0).Row.Item("Campo4") = Campo4
            VistaDatos.Item(0).Row.Item("Campo5") = Campo5
            VistaDatos.Item(0).Row.Item("Campo6") = Campo6
            VistaDatos.Item(0).Row.Item("Campo7") = Campo7
            VistaDatos.Item(0).Row.Item("Campo8") = Campo8
            VistaDatos.Item(0).Row.Item("Campo9") = Campo9
            VistaDatos.Item(0).Row.Item("Campo10") = Campo10
            VistaDatos.Item(0).Row.Item("Campo11") = Campo11
            VistaDatos.Item(0).Row.Item("Campo12") = Campo12
            VistaDatos.Item(0).Row.Item("Campo13") = Campo13
            VistaDatos.Item(0).Row.Item("Campo14") = Campo14
            VistaDatos.Item(0).Row.Item("Campo15") = Campo15
            VistaDatos.Item(0).Row.Item("Campo16") = Campo16
            VistaDatos.Item(0).Row.Item("Campo17") = Campo17
            VistaDatos.Item(0).Row.Item("Campo18") = Campo18
            VistaDatos.Item(0).Row.Item("Campo19") = Campo19
            VistaDatos.Item(0).Row.Item("Campo20") = Campo20
            VistaDatos.Item(0).Row.Item("Campo21") = Campo21
            VistaDatos.Item(0).Row.Item("Campo22") = Campo22
            VistaDatos.Item(0).Row.Item("Campo23") = Campo23
            VistaDatos.Item(0).Row.Item("Campo24") = Campo24
            VistaDatos.Item(0).Row.Item("Campo25") = Campo25
            VistaDatos.Item(0).Row.Item("Campo26") = Campo26
            VistaDatos.Item(0).Row.Item("Campo27") = Campo27
            VistaDatos.Item(0).Row.Item("Campo28") = Campo28
            VistaDatos.Item(0).Row.Item("Campo29") = Campo29
            VistaDatos.Item(0).Row.Item("Campo30") = Campo30
            VistaDatos.Item(0).Row.Item("Campo31") = Campo31
            VistaDatos.Item(0).Row.Item("Campo32") = Campo32
            VistaDatos.Item(0).Row.Item("Campo33") = Campo33
            VistaDatos.Item(0).Row.Item("Campo34") = Campo34
            VistaDatos.Item(0).Row.Item("Campo35") = Campo35
            VistaDatos.Item(0).Row.Item("Campo36") = Campo36
            VistaDatos.Item(0).Row.Item("Campo37") = Campo37
            VistaDatos.Item(0).Row.Item("Campo38") = Campo38
            VistaDatos.Item(0).Row.Item("Campo39") = Campo39
            VistaDatos.Item(0).Row.Item("Campo40") = Campo40
            VistaDatos.Item(0).Row.Item("Campo41") = Campo41
            VistaDatos.Item(0).Row.Item("Campo42") = Campo42
            VistaDatos.Item(0).Row.Item("Campo43") = Campo43
            VistaDatos.Item(0).Row.Item("Campo44") = Campo44
            VistaDatos.Item(0).Row.Item("Campo45") = Campo45
            VistaDatos.Item(0).Row.Item("Campo46") = Campo46
            VistaDatos.Item(0).Row.Item("Campo47") = Campo47
            VistaDatos.Item(0).Row.Item("Campo48") = Campo48
            VistaDatos.Item(0).Row.Item("Campo49") = Campo49
            VistaDatos.Item(0).Row.Item("Campo50") = Campo50
            VistaDatos.Item(0).Row.Item("Campo51") = Campo51
            VistaDatos.Item(0).Row.Item("Campo52") = Campo52
            VistaDatos.Item(0).Row.Item("Campo53") = Campo53
            VistaDatos.Item(0).Row.Item("Campo54") = Campo54
            VistaDatos.Item(0).Row.Item("Campo55") = Campo55
            VistaDatos.Item(0).Row.Item("Campo56") = Campo56
            VistaDatos.Item(0).Row.Item("Campo57") = Campo57
            VistaDatos.Item(0).Row.Item("Campo58") = Campo58
            VistaDatos.Item(0).Row.Item("Campo59") = Campo59
            VistaDatos.Item(0).Row.Item("Campo60") = Campo60
            VistaDatos.Item(0).Row.Item("Campo61") = Campo61
            VistaDatos.Item(0).Row.Item("Campo62") = Campo62
            VistaDatos.Item(0).Row.Item("Campo63") = Campo63
            VistaDatos.Item(0).Row.Item("Campo64") = Campo64
            VistaDatos.Item(0).Row.Item("Campo65") = Campo65
            VistaDatos.Item(0).Row.Item("Campo66") = Campo66
            VistaDatos.Item(0).Row.Item("Campo67") = Campo67
            VistaDatos.Item(0).Row.Item("Campo68") = Campo68
            VistaDatos.Item(0).Row.Item("Campo69") = Campo69
            VistaDatos.Item(0).Row.Item("Campo70") = Campo70
            VistaDatos.Item(0).Row.Item("Campo71") = Campo71
            VistaDatos.Item(0).Row.Item("Campo72") = Campo72
            VistaDatos.Item(0).Row.Item("Campo73") = Campo73
            VistaDatos.Item(0).Row.Item("Campo74") = Campo74
            VistaDatos.Item(0).Row.Item("Campo75") = Campo75
            VistaDatos.Item(0).Row.Item("Campo76") = Campo76
            VistaDatos.Item(0).Row.Item("Campo77") = Campo77
            VistaDatos.Item(0).Row.Item("Campo78") = Campo78
            VistaDatos.Item(0).Row.Item("Campo79") = Campo79
            VistaDatos.Item(0).Row.Item("Campo80") = Campo80
            VistaDatos.Item(0).Row.Item("Campo81") = Campo81
            VistaDatos.Item(0).Row.Item("Campo82") = Campo82
            VistaDatos.Item(0).Row.Item("Campo83") = Campo83
            VistaDatos.Item(0).Row.Item("Campo84") = Campo84
            VistaDatos.Item(0).Row.Item("Campo85") = Campo85
            VistaDatos.Item(0).Row.Item("Campo86") = Campo86
            VistaDatos.Item(0).Row.Item("Campo87") = Campo87
            VistaDatos.Item(0).Row.Item("Campo88") = Campo88
            VistaDatos.Item(0).Row.Item("Campo89") = Campo89
            VistaDatos.Item(0).Row.Item("Campo90") = Campo90
            VistaDatos.Item(0).Row.Item("Campo91") = Campo91
            VistaDatos.Item(0).Row.Item("Campo92") = Campo92
            VistaDatos.Item(0).Row.Item("Campo93") = Campo93
            VistaDatos.Item(0).Row.Item("Campo94") = Campo94
            VistaDatos.Item(0).Row.Item("Campo95") = Campo95
            VistaDatos.Item(0).Row.Item("Campo96") = Campo96
            VistaDatos.Item(0).Row.Item("Campo97") = Campo97
            VistaDatos.Item(0).Row.Item("Campo98") = Campo98
            VistaDatos.Item(0).Row.Item("Campo99") = Campo99
            VistaDatos.Item(0).Row.Item("Campo100") = Campo100
        End If

    End Sub

End Class
