''' <summary>
''' Represents one designed listing stored in ListadosDiseñados, together with its filter rows and
''' permission groups, which are held in typed tables. The constructors load a listing either by
''' number or by reference or name. The name and reference constructor finds the number and
''' delegates to the number constructor. Guardar validates the fields, inserts or updates the header
''' row, and then rewrites the filter and permission rows. At run time, GenerarConsultaSQL merges
''' user filter values into CodigoSQL, QuitarVariablesConsulta turns leftover @ variables into 1=1,
''' and CargarDocumentoInforme turns the stored report bytes into a Crystal ReportDocument.
''' </summary>
Public Class clsListadoDiseñado
    Public NListado As Integer
    ''' <summary>
    ''' Number as last loaded or saved. InicializarVariables does not set it, so a new object keeps
    ''' 0 and Guardar takes the insert path. A value above 0 makes Guardar update.
    ''' </summary>
    Public NListadoModificando As Integer
    Public Referencia As String
    Public Nombre As String
    Public CodigoSQL As String
    Public Observaciones As String
    Public NombreInforme As String
    ''' <summary>
    ''' Raw bytes of the report file. It is Nothing when the listing has no report, and Guardar then
    ''' stores DBNull.
    ''' </summary>
    Public Informe As Byte()
    ''' <summary>
    ''' One row per filter. Its VariableSQL is the placeholder text that GenerarConsultaSQL replaces
    ''' inside CodigoSQL.
    ''' </summary>
    Public dtFiltros As dsAplicacion.FiltrosListadoDiseñadoDataTable
    Public dtPermisos As dsAplicacion.PermisosListadoDiseñadoDataTable

#Region "Miembros de enumeración"
    ' Identifica las columnas por las que se puede buscar
    Public Enum ColumnasDatos
        Referencia
        Nombre
    End Enum

    ' Identifica los tipos de los filtros
    Public Enum TiposFiltrosListados
        ''' <summary>
        ''' Values 1 to 6 are stored in TipoFiltro. Fecha and Fecha_Inicio_Fin get date
        ''' substitution, and every other type gets text substitution.
        ''' </summary>
        Texto_Simple = 1
        Texto_Simple_Codigo_Buscador
        Texto_Simple_Nombre_Buscador
        Texto_Simple_Referencia_Buscador
        Fecha = 5
        Fecha_Inicio_Fin
    End Enum
#End Region

#Region "Inicializar"
    Public Sub New()
        InicializarVariables()
    End Sub

    ''' <summary>
    ''' A non-numeric code or a missing row leaves the defaults from InicializarVariables, so a
    ''' later Guardar inserts a new listing.
    ''' </summary>
    Public Sub New(ByVal CodigoListado As String)
        Dim dtListado As DataTable
        Dim Fila As DataRow

        InicializarVariables()

        If IsNumeric(CodigoListado) Then
            dtListado = New DataTable
            ConsultaSQL("SELECT ListadosDiseñados.* FROM ListadosDiseñados WHERE NListado='" & CodigoListado & "'", dtListado)

            If dtListado.Rows.Count > 0 Then
                Fila = dtListado.Rows(0)
                NListado = ExtraeCampo(Fila("NListado"), 0)
                ' Both numbers come from the same row, which makes a later Guardar update this row
                ' instead of inserting a new one.
                NListadoModificando = ExtraeCampo(Fila("NListado"), 0)
                Referencia = ExtraeCampo(Fila("Referencia"))
                Nombre = ExtraeCampo(Fila("Nombre"))
                CodigoSQL = ExtraeCampo(Fila("CodigoSQL"))
                Observaciones = ExtraeCampo(Fila("Observaciones"))
                NombreInforme = ExtraeCampo(Fila("NombreInforme"))
                ' A null blob leaves Informe as Nothing, as set by InicializarVariables.
                If Not IsDBNull(Fila("Informe")) Then Informe = Fila("Informe")

                'Cargamos las tablas de filtros y permisos
                ConsultaSQL("SELECT  NListado, NFiltro, Nombre, TipoFiltro, CodigoSQL, VariableSQL, TipoBuscador, ISNULL(ValorFiltroInactivo,'1=1') AS ValorFiltroInactivo FROM FiltrosListadoDiseñado WHERE NListado='" & NListado & "'", dtFiltros)
                ' The filter query above loads ValorFiltroInactivo as 1=1 when it is null, so an
                ' inactive filter still yields a valid condition in GenerarConsultaSQL.
                ConsultaSQL("SELECT NGrupoPermisos FROM PermisosListadoDiseñado WHERE NListado='" & NListado & "'", dtPermisos)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Any ColumnaDatos other than Referencia searches by Nombre. An empty Cadena or no match gives
    ''' the same defaults as the parameterless constructor.
    ''' </summary>
    Public Sub New(ByVal Cadena As String, ByVal ColumnaDatos As ColumnasDatos)
        Dim dtDatos As DataTable
        Dim TextoFiltro As String
        Dim Fila As DataRow
        Dim clsLis As clsListadoDiseñado

        If Cadena <> "" Then
            dtDatos = New DataTable

            Select Case ColumnaDatos
                Case ColumnasDatos.Referencia
                    TextoFiltro = "Referencia='" & SqlStr(Cadena) & "'"
                Case Else
                    TextoFiltro = "Nombre='" & SqlStr(Cadena) & "'"
            End Select
            ConsultaSQL("SELECT * FROM ListadosDiseñados WHERE " & TextoFiltro, dtDatos)

            If dtDatos.Rows.Count > 0 Then
                Fila = dtDatos.Rows(0)
                ' Only the first matching row is used. The filter and permission tables copied
                ' below are the same table objects the temporary instance loaded.
                clsLis = New clsListadoDiseñado(CStr(ExtraeCampo(Fila("NListado"), 0)))

                NListado = clsLis.NListado
                NListadoModificando = clsLis.NListadoModificando
                Referencia = clsLis.Referencia
                Nombre = clsLis.Nombre
                CodigoSQL = clsLis.CodigoSQL
                Observaciones = clsLis.Observaciones
                NombreInforme = clsLis.NombreInforme
                Informe = clsLis.Informe
                dtFiltros = clsLis.dtFiltros
                dtPermisos = clsLis.dtPermisos
            Else
                InicializarVariables()
            End If
        Else
            InicializarVariables()
        End If
    End Sub
#End Region

#Region "Guardar"
    ' Guarda o modifica un listado
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean
        ' Checks run in order and return False with a message at the first failure, before
        ' anything is written. After the header row is saved, the filters and permissions are
        ' replaced wholesale.
        Dim dsDatos As New DataSet
        Dim pInforme As SqlClient.SqlParameter
        Dim Fila As dsAplicacion.FiltrosListadoDiseñadoRow
        Dim Fila2 As dsAplicacion.PermisosListadoDiseñadoRow

        ' Comprueba la validez del código
        If NListado <= 0 And NListadoModificando > 0 Then
            MensajeError = "El código introducido no es correcto"
            Return False
        End If

        ' Comprueba la validez de la Referencia
        If Referencia.Trim = "" Then
            MensajeError = "Debe introducir una referencia"
            Return False
        End If

        ' Comprueba la validez del Nombre
        If Nombre.Trim = "" Then
            MensajeError = "Debe introducir un nombre"
            Return False
        End If

        ' Comprueba la existencia de código SQL a ejecutar
        If CodigoSQL.Trim = "" Then
            MensajeError = "No se ha especificado el código SQL del listado"
            Return False
        End If


        ' Comprueba la existencia de otro valor con la misma referencia
        ConsultaSQL("SELECT Referencia FROM ListadosDiseñados WHERE Referencia = '" & SqlStr(Referencia.Trim) & "' AND NListado<>'" & NListado & "'", dsDatos)
        ' The row with the current NListado is excluded, so saving an edited listing does not
        ' clash with its own reference.
        If dsDatos.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe un listado con la misma referencia"
            Return False
        End If

        ' Comprueba la existencia de otro valor con el mismo nombre
        ConsultaSQL("SELECT Nombre FROM ListadosDiseñados WHERE Nombre = '" & SqlStr(Nombre.Trim) & "' AND NListado<>'" & NListado & "'", dsDatos)
        If dsDatos.Tables(0).Rows.Count > 0 Then
            MensajeError = "Ya existe un listado con el mismo nombre"
            Return False
        End If


        ' The report bytes travel as a parameter rather than inside the SQL text.
        pInforme = New SqlClient.SqlParameter("@Informe", SqlDbType.Image)
        If Not IsNothing(Informe) Then
            pInforme.Value = Informe
        Else
            pInforme.Value = DBNull.Value
        End If

        ' For a new listing the number is recomputed at save time as MAX plus one. For example, if
        ' the highest stored number is 7, NListado becomes 8, whatever value the object held
        ' before.
        If NListadoModificando <= 0 Then
            NListado = AsignarCodigo()
            ' Mid keeps at most the first 100 characters of the trimmed report name. A
            ' 130-character name is stored as characters 1 to 100.
            EjecutaSQL("INSERT INTO ListadosDiseñados (NListado,Referencia,Nombre,Observaciones,CodigoSQL,NombreInforme,Informe) VALUES ('" & NListado & "','" & SqlStr(Referencia.Trim) & "','" & SqlStr(Nombre.Trim) & "','" & SqlStr(Observaciones.Trim) & "','" & SqlStr(CodigoSQL) & "','" & SqlStr(Mid(NombreInforme.Trim, 1, 100)) & "',@Informe)", True, New SqlClient.SqlParameter() {pInforme})
        Else
            ' If the listing was deleted meanwhile, the method returns False before touching
            ' filters or permissions.
            If ExisteListado(NListado) Then
                EjecutaSQL("UPDATE ListadosDiseñados SET  Referencia='" & SqlStr(Referencia.Trim) & "', Nombre='" & SqlStr(Nombre.Trim) & "', Observaciones='" & SqlStr(Observaciones.Trim) & "', CodigoSQL='" & SqlStr(CodigoSQL) & "', NombreInforme='" & SqlStr(Mid(NombreInforme.Trim, 1, 100)) & "', Informe=@Informe  WHERE NListado='" & NListado & "'", True, New SqlClient.SqlParameter() {pInforme})
            Else
                MensajeError = "No existe el listado a modificar en la base de datos"
                Return False
            End If
        End If


        ' Guarda los filtros
        EjecutaSQL("DELETE FROM FiltrosListadoDiseñado WHERE NListado='" & NListado & "'")
        ' The filters for this number were deleted first, so rows removed from dtFiltros disappear
        ' from the database, and an empty table leaves no filters.
        For Each Fila In dtFiltros.Rows
            EjecutaSQL("INSERT INTO FiltrosListadoDiseñado(NListado,NFiltro,Nombre,TipoFiltro,CodigoSQL,VariableSQL,TipoBuscador,ValorFiltroInactivo) VALUES('" & NListado & "','" & Fila.NFiltro & "','" & SqlStr(Fila.Nombre) & "','" & Fila.TipoFiltro & "','" & SqlStr(Fila.CodigoSQL) & "','" & SqlStr(Fila.VariableSQL) & "','" & Fila.TipoBuscador & "','" & SqlStr(Fila.ValorFiltroInactivo) & "')")
        Next


        ' Guarda los grupos con permisos sobre el listado
        EjecutaSQL("DELETE FROM PermisosListadoDiseñado WHERE NListado='" & NListado & "'")
        ' Permissions follow the same delete-then-reinsert pattern, one row per group in
        ' dtPermisos.
        For Each Fila2 In dtPermisos.Rows
            EjecutaSQL("INSERT INTO PermisosListadoDiseñado(NListado,NGrupoPermisos) VALUES('" & NListado & "','" & SqlStr(Fila2.NGrupoPermisos) & "')")
        Next

        ' Once the numbers are synchronised, a second Guardar on the same object updates instead
        ' of inserting a duplicate.
        Me.NListadoModificando = Me.NListado

        Return True
    End Function
    'Comprueba si existe el listado pasado por parámetro en la db
    Public Shared Function ExisteListado(ByVal NListado As String) As Boolean
        Dim dtTemp As New DataTable

        If IsNumeric(NListado) Then
            'Realizamos la comprobacion
            ConsultaSQL("SELECT NListado FROM ListadosDiseñados WHERE NListado='" & NListado & "'", dtTemp)
            If dtTemp.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Else
            'El listado a comprobar no es numerico
            Return False
        End If

    End Function
    ''' <summary>
    ''' Every call queries the database through AsignarCodigo. NListadoModificando is left
    ''' untouched.
    ''' </summary>
    Private Sub InicializarVariables()
        Me.NListado = AsignarCodigo()
        Me.Referencia = ""
        Me.Nombre = ""
        Me.Observaciones = ""
        Me.CodigoSQL = ""
        Me.NombreInforme = ""
        Me.Informe = Nothing

        Me.dtFiltros = New dsAplicacion.FiltrosListadoDiseñadoDataTable
        Me.dtPermisos = New dsAplicacion.PermisosListadoDiseñadoDataTable
    End Sub
    ''' <summary>
    ''' Removes the header, filter and permission rows as three separate statements. Non-numeric
    ''' input does nothing.
    ''' </summary>
    Public Shared Sub Eliminar(ByVal NListado As String)
        If IsNumeric(NListado) Then
            EjecutaSQL("DELETE FROM ListadosDiseñados WHERE NListado='" & NListado & "'")
            EjecutaSQL("DELETE FROM FiltrosListadoDiseñado WHERE NListado='" & NListado & "'")
            EjecutaSQL("DELETE FROM PermisosListadoDiseñado WHERE NListado='" & NListado & "'")
        End If
    End Sub
#End Region

#Region "Funcionalidad"
    ' Carga los datos del filtro pasado por parámetro
    Public Function CargarDatosFiltro(ByVal NFiltro As Integer) As dsAplicacion.FiltrosListadoDiseñadoRow
        Dim dv As DataView
        Dim Fila As dsAplicacion.FiltrosListadoDiseñadoRow

        dv = New DataView(Me.dtFiltros)
        Fila = Me.dtFiltros.NewFiltrosListadoDiseñadoRow
        dv.RowFilter = "NFiltro='" & NFiltro & "'"
        If dv.Count > 0 Then
            Fila = dv(0).Row
        End If
        Return Fila
    End Function
    ' Obtiene la cadena SQL sustituyendo las variables por los valores del valorfiltro correspondiente
    Public Function GenerarConsultaSQL(ByVal dtValoresFiltros As dsAplicacion.ValoresFiltrosListadoDiseñadoDataTable) As String
        Dim dvFiltros As DataView
        Dim dvValoresFiltros As DataView
        Dim Filtro As dsAplicacion.FiltrosListadoDiseñadoRow
        Dim Valor As dsAplicacion.ValoresFiltrosListadoDiseñadoRow
        Dim Consulta As String
        Dim ValorCodigoSQL As String
        Dim DrvFiltro As DataRowView

        Consulta = CodigoSQL
        dvValoresFiltros = New DataView(dtValoresFiltros)
        dvFiltros = New DataView(dtFiltros)
        dvFiltros.Sort = "VariableSQL DESC"
        For Each DrvFiltro In dvFiltros
            Filtro = DrvFiltro.Row
            dvValoresFiltros.RowFilter = "NFiltro='" & Filtro.NFiltro & "'"
            ' A filter with no value row is skipped here. QuitarVariablesConsulta later turns its
            ' placeholder into 1=1.
            If dvValoresFiltros.Count > 0 Then
                Valor = dvValoresFiltros(0).Row
                If Valor.Activo Then
                    Select Case Filtro.TipoFiltro
                        ' For a range filter whose CodigoSQL is "Fecha BETWEEN @inicio AND @fin",
                        ' both markers receive the SqlFecha text of Inicio and Fin.
                        Case TiposFiltrosListados.Fecha_Inicio_Fin
                            ' Obtiene la cadena SQL con las modificaciones indicadas en el valor de fecha inicio fin
                            ValorCodigoSQL = Replace(Filtro.CodigoSQL, "@inicio", SqlFecha(Valor.Inicio), 1, -1, CompareMethod.Text)
                            ValorCodigoSQL = Replace(ValorCodigoSQL, "@fin", SqlFecha(Valor.Fin), 1, -1, CompareMethod.Text)
                        Case TiposFiltrosListados.Fecha
                            ' Obtiene la cadena SQL con las modificaciones indicadas en el valor de fecha
                            ValorCodigoSQL = Replace(Filtro.CodigoSQL, "@valor", SqlFecha(Valor.Valor), 1, -1, CompareMethod.Text)
                        ' All text filter types, including the three finder types, pass the value
                        ' through SqlStr before substitution.
                        Case Else
                            ' Obtiene la cadena SQL con las modificaciones indicadas en el valor
                            ValorCodigoSQL = Replace(Filtro.CodigoSQL, "@valor", SqlStr(Valor.Valor), 1, -1, CompareMethod.Text)
                    End Select

                    ' Sustituye en el código SQL del listado la variable por las modificaciones
                    Consulta = Replace(Consulta, Filtro.VariableSQL, ValorCodigoSQL, 1, -1, CompareMethod.Text)
                Else
                    ' An inactive filter puts its stored ValorFiltroInactivo in place of the
                    ' variable.
                    Consulta = Replace(Consulta, Filtro.VariableSQL, Filtro.ValorFiltroInactivo, 1, -1, CompareMethod.Text)
                End If
            End If
        Next

        ' Sustituye las variables restantes por filtros inactivos
        Consulta = QuitarVariablesConsulta(Consulta)

        Return Consulta
    End Function
    ' Carga el documento de informe en un objeto ReportDocument listo para ser asociado a un crviewer
    Public Function CargarDocumentoInforme() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Dim archivo As IO.FileStream
        Dim Longitud As Integer
        Dim Documento As CrystalDecisions.CrystalReports.Engine.ReportDocument

        If Not Informe Is Nothing Then
            Longitud = Informe.Length

            archivo = New IO.FileStream(Application.StartupPath & "\tempImp2.rpt", IO.FileMode.Create)
            archivo.Write(Informe, 0, System.Convert.ToInt32(Informe.Length))
            archivo.Close()

            Documento = New CrystalDecisions.CrystalReports.Engine.ReportDocument
            Documento.Load(Application.StartupPath & "\tempImp2.rpt", CrystalDecisions.Shared.OpenReportMethod.OpenReportByTempCopy)

            Return Documento
        Else
            Return Nothing
        End If

    End Function
    ' Simplifica la consulta sustituyendo cada variable restante por un filtro inactivo
    Public Shared Function QuitarVariablesConsulta(ByVal Consulta As String) As String
        While Consulta.IndexOf("@") > 0
            Dim Inicio As Integer = Consulta.IndexOf("@")
            Dim SepEspacio As Integer = Consulta.IndexOfAny(New Char() {" "c, ","c, ControlChars.Cr, ControlChars.Lf, ControlChars.Tab}, Inicio) - Inicio
            Dim SepParent As Integer = Consulta.IndexOf(")", Inicio) - Inicio
            Dim Separador As Integer
            ' In Visual Basic, And binds tighter than Or. The space wins only when it lies before
            ' the parenthesis and after the @, and any space wins when there is no ")" at all.
            If SepEspacio < SepParent And SepEspacio > 0 Or SepParent < 0 Then
                Separador = SepEspacio
            Else
                Separador = SepParent
            End If
            If Separador <= 0 Then
                Separador = Consulta.Length - Inicio
            End If

            Dim Variable As String = Consulta.Substring(Inicio, Separador)

            ' Sustituye la variable encontrada por un filtro inactivo
            Consulta = Replace(Consulta, Variable, "1=1", 1, 1)
        End While
        Return Consulta
    End Function
#End Region

#Region "Funcionalidad Estática"
    ''' <summary>
    ''' MAX is null on an empty table, so the first listing gets 1. Otherwise the result is the
    ''' highest number plus one, for example 7 becomes 8.
    ''' </summary>
    Public Shared Function AsignarCodigo() As Integer
        Dim dtTemp As New DataTable

        ConsultaSQL("SELECT MAX(NListado) as Maximo FROM ListadosDiseñados", dtTemp)

        If Not IsNumeric(ExtraeCampo(dtTemp.Rows(0)(0))) Then
            Return 1
        Else
            Return ExtraeCampo(dtTemp.Rows(0)(0)) + 1
        End If
    End Function

    ''' <summary>
    ''' A failed query returns False before any file is written. On success, the XML holds three
    ''' tables: Condiciones with a single title row, DatosEmpresa with company data, and
    ''' DatosListado with the query results, all written with their schema.
    ''' </summary>
    Public Shared Function GenerarXMLConsulta(ByVal Consulta As String, ByVal Archivo As String, ByRef Errores As String) As Boolean
        Dim dsListado As New DataSet
        Dim dtResultados As New DataTable
        Dim dtListado As DataTable
        Dim dtCabecera As DataTable

        If Not ConsultaSQL(Consulta, Errores, dtResultados) Then
            Return False
        End If

        ' Crea la tabla que contiene las condiciones del listado
        Dim ds As New DataSetImp
        ds.Condiciones2.AddCondiciones2Row("CONDICIONES DEL LISTADO", "", "", "", "", "", "")
        ' The table is copied because a DataTable can belong to only one DataSet, and Condiciones2
        ' already belongs to ds.
        dtListado = ds.Condiciones2.Copy
        dtListado.TableName = "Condiciones"
        dsListado.Tables.Add(dtListado)

        CargarDatosEmpresa(ds, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)
        dtCabecera = ds.Cabecera.Copy
        dtCabecera.TableName = "DatosEmpresa"
        dsListado.Tables.Add(dtCabecera)

        ' Crea la tabla que contiene los resultados
        dtResultados.TableName = "DatosListado"
        dsListado.Tables.Add(dtResultados)

        ' Genera el archivo XML con los datos del listado
        dsListado.WriteXml(Archivo, XmlWriteMode.WriteSchema)
        Return True
    End Function

    ' Carga la tabla de listados de base de datos
    Public Shared Function CargarTablaListados(Optional ByVal Filtro As String = "") As DataTable
        Dim dtListado As New DataTable

        ConsultaSQL("SELECT * FROM ListadosPersonalizados WHERE 1=1 " & Filtro & "ORDER BY Nombre", dtListado)
        Return dtListado
    End Function
    ' Carga la tabla que contiene los tipos de filtros para el listado
    Public Shared Function CargarTablaTiposFiltros() As DataTable
        Dim dtTipos As New DataTable
        Dim lsTipos() As Integer
        Dim Tipo As TiposFiltrosListados
        Dim i As Integer

        dtTipos.Columns.Add("NTipo", GetType(Integer))
        dtTipos.Columns.Add("Nombre", GetType(String))

        ' Obtiene los tipos de filtros posibles en listados
        lsTipos = System.Enum.GetValues(GetType(TiposFiltrosListados))

        For i = 0 To lsTipos.GetLength(0) - 1
            Tipo = lsTipos(i)
            dtTipos.Rows.Add(lsTipos(i), CType(Tipo, System.Enum).ToString.Replace("_", " "))
        Next

        Return dtTipos
    End Function
    ' Carga la tabla que contiene los tipos de buscadores para filtros en listados
    Public Shared Function CargarTablaTiposBuscadores() As DataTable
        Dim dvBuscadores As DataView
        Dim dtTipos As New DataTable
        Dim Tipo As dlgBuscador.Buscadores
        Dim Tipos() As Integer
        Dim i As Integer
        Dim NBuscador As String

        dtTipos.Columns.Add("NTipo", GetType(Integer))
        dtTipos.Columns.Add("Nombre", GetType(String))

        ' Obtiene los tipos de buscadores posibles en filtros
        Tipos = System.Enum.GetValues(GetType(dlgBuscador.Buscadores))
        ' With Preserve, an upper bound equal to the old length adds exactly one slot at the end,
        ' which the next line fills with -1.
        ReDim Preserve Tipos(Tipos.GetLength(0))
        Tipos(Tipos.GetLength(0) - 1) = -1
        For i = 0 To Tipos.GetLength(0) - 1
            If Tipos(i) > 0 Then
                Tipo = Tipos(i)
                NBuscador = CType(Tipo, System.Enum).ToString
            ElseIf Tipos(i) = -1 Then
                NBuscador = "Artículos"
            End If
            dtTipos.Rows.Add(Tipos(i), NBuscador)
        Next

        ' Ordena los valores obtenidos
        dvBuscadores = New DataView(dtTipos, "", "Nombre", DataViewRowState.CurrentRows)
        Return dvBuscadores.ToTable
    End Function
#End Region
End Class
