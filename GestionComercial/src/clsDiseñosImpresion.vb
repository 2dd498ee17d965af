' Keeps print designs: a header row in DiseñosImpresiones and, per print type, a row in
' DetalleDiseñoImpresion holding a Crystal report file as bytes. The constructors fill the public
' fields and TablaDocumentos. Before Guardar is called, the caller must set TablaDocumentos2 to a
' grid. In each grid row, cell 0 holds the type, cell 2 the name, cell 2's Tag the report bytes
' and cell 6 the external flag. Guardar writes the header, then replaces the design's detail rows
' with the grid's rows. Shared helpers turn a stored report back into a loaded ReportDocument, or
' hand printing to an external executable through an XML file.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.IO

Public Class clsDiseñosImpresion
   Public NDiseño As Integer
   ''' <summary>
   ''' Holds the code as read from the database. It stays 0 for a new design, and Guardar uses that
   ''' to choose INSERT over UPDATE.
   ''' </summary>
   Public NDiseñoModificando As Integer
   Public Referencia As String
   Public Nombre As String
   Public Ingles As Boolean
   ''' <summary>
   ''' Has one row per print type, with columns NTipo, Descripcion, Nombre, Informe and
   ''' ImpresionExterna, ordered by type number.
   ''' </summary>
   Public TablaDocumentos As New DataTable
   ''' <summary>
   ''' Must be assigned before Guardar, which reads every row of it and fails if it is Nothing.
   ''' </summary>
   Public TablaDocumentos2 As DataGridView

   ''' <summary>
   ''' Selects which header column the string constructor matches against.
   ''' </summary>
   Enum ColumnasDatos
      Referencia
      Nombre
   End Enum

   ''' <summary>
   ''' CStr of a value gives its number, for example Factura gives "9". That number is compared with
   ''' NTipoDiseño, so the values must match the NTipoDocumento rows of TiposImpresiones.
   ''' </summary>
   Enum TiposImpresiones
      PedidoSinValorar = 1
      PedidoSinDto = 2
      Pedido = 3
      AlbaranSinValorar = 4
      AlbaranSinDto = 5
      Albaran = 6
      FacturaSinDto = 7
      Factura1Dto = 8
      Factura = 9
      PedidoEntradaSinValorar = 10
      PedidoEntradaSinDto = 11
      PedidoEntrada = 12
      PresupuestoSinValorar = 13
      PresupuestoSinDto = 14
      Presupuesto = 15
      ParametrosOrdenProduccion = 16
      MateriasPrimasOrdenProduccion = 17
      ResumenOrdenProduccion = 18
      ParametrosMateriasPrimasOrdenesProduccion = 19
      Recibos = 20
      AlbaranEntradaSinValorar = 21
      AlbaranEntrada = 22
      PackingList = 23
   End Enum

   Public Sub New()
      InicializarVariables()
   End Sub

   ''' <summary>
   ''' A non-numeric code, or a code with no header row, falls back to a blank new design with the
   ''' next free code.
   ''' </summary>
   Public Sub New(ByVal CodigoDiseño As String)
      If IsNumeric(CodigoDiseño) Then
         Dim Tabla As New DataTable
         ConsultaSQL("SELECT DiseñosImpresiones.* FROM DiseñosImpresiones WHERE NDiseño='" & CodigoDiseño & "'", Tabla, -1)
         If Tabla.Rows.Count > 0 Then
            Dim Fila As DataRow = Tabla.Rows(0)
            NDiseño = ExtraeCampo(Fila.Item("NDiseño"), 0, "dd/MM/yy")
            NDiseñoModificando = ExtraeCampo(Fila.Item("NDiseño"), 0, "dd/MM/yy")
            Referencia = ExtraeCampo(Fila.Item("Referencia"), "", "dd/MM/yy")
            Nombre = ExtraeCampo(Fila.Item("Nombre"), "", "dd/MM/yy")
            Ingles = ExtraeCampo(Fila.Item("Ingles"), False, "dd/MM/yy")
            ' The design filter sits in the ON clause, so every print type is listed even without
            ' a detail row; those rows get null name and report.
            ConsultaSQL("Select  TiposImpresiones.NTipoDocumento AS NTipo, TiposImpresiones.Descripcion,DetalleDiseñoImpresion.Nombre,DetalleDiseñoImpresion.Informe, ISNULL(DetalleDiseñoImpresion.ImpresionExterna,'0') AS ImpresionExterna from TiposImpresiones LEFT OUTER JOIN DetalleDiseñoImpresion  ON TiposImpresiones.NTipoDocumento=DetalleDiseñoImpresion.NTipoDiseño AND DetalleDiseñoImpresion.NDiseño='" & CodigoDiseño & "' LEFT OUTER JOIN DiseñosImpresiones  ON DetalleDiseñoImpresion.NDiseño=DiseñosImpresiones.NDiseño order by NTipoDocumento", TablaDocumentos, -1)
         Else
            InicializarVariables()
         End If
      Else
         InicializarVariables()
      End If
   End Sub

   ''' <summary>
   ''' Matches on the first header row whose Referencia or Nombre equals the text; empty text gives
   ''' a blank new design.
   ''' </summary>
   Public Sub New(ByVal Cadena As String, ByVal ColumnaDatos As ColumnasDatos)
      If Cadena <> "" Then
         Dim Tabla As New DataTable
         Dim Condicion As String
         Select Case ColumnaDatos
            Case ColumnasDatos.Referencia
               Condicion = "DiseñosImpresiones.Referencia='" & SqlStr(Cadena) & "'"
            Case Else
               Condicion = "DiseñosImpresiones.Nombre='" & SqlStr(Cadena) & "'"
         End Select
         ConsultaSQL("SELECT DiseñosImpresiones.* FROM DiseñosImpresiones WHERE " & Condicion, Tabla, -1)
         If Tabla.Rows.Count > 0 Then
            Dim Fila As DataRow = Tabla.Rows(0)
            NDiseño = ExtraeCampo(Fila.Item("NDiseño"), 0, "dd/MM/yy")
            NDiseñoModificando = ExtraeCampo(Fila.Item("NDiseño"), 0, "dd/MM/yy")
            Referencia = ExtraeCampo(Fila.Item("Referencia"), "", "dd/MM/yy")
            Nombre = ExtraeCampo(Fila.Item("Nombre"), 0, "dd/MM/yy")
            Ingles = ExtraeCampo(Fila.Item("Ingles"), False, "dd/MM/yy")
            ' Here the condition sits in the WHERE on the joined header table, so only print types
            ' that have a detail row for a matching design are returned.
            ConsultaSQL("Select  TiposImpresiones.NTipoDocumento AS NTipo, TiposImpresiones.Descripcion,DetalleDiseñoImpresion.Nombre,DetalleDiseñoImpresion.Informe, ISNULL(DetalleDiseñoImpresion.ImpresionExterna,'0') AS ImpresionExterna from TiposImpresiones LEFT OUTER JOIN DetalleDiseñoImpresion  ON TiposImpresiones.NTipoDocumento=DetalleDiseñoImpresion.NTipoDiseño LEFT OUTER JOIN DiseñosImpresiones  ON DetalleDiseñoImpresion.NDiseño=DiseñosImpresiones.NDiseño Where " & Condicion & " order by NTipoDocumento", TablaDocumentos, -1)
         Else
            InicializarVariables()
         End If
      Else
         InicializarVariables()
      End If
   End Sub

   ''' <summary>
   ''' Checks run in order: code, reference, name, duplicates, then grid completeness, and all of
   ''' them run before any write. The first check that fails sets MensajeError and returns False.
   ''' </summary>
   Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean
      Dim Datset As New DataSet
      ' A non-positive code is rejected only when editing, because new designs get their code
      ' assigned later.
      If NDiseño <= 0 And NDiseñoModificando > 0 Then
         MensajeError = "El código introducido no es correcto"
         Return False
      ElseIf Referencia.Trim = "" Then
         MensajeError = "Debe introducir una referencia"
         Return False
      ElseIf Nombre.Trim = "" Then
         MensajeError = "Debe introducir un nombre"
         Return False
      End If
      ' Excludes the design's own code, so saving a design whose values are unchanged does not
      ' clash with itself.
      ConsultaSQL("SELECT Referencia FROM DiseñosImpresiones WHERE Referencia = '" & SqlStr(Referencia.Trim) & "' AND NDiseño<>'" & NDiseño & "'", Datset)
      If Datset.Tables(0).Rows.Count > 0 Then
         MensajeError = "Ya existe un diseño con la misma referencia"
         Return False
      End If
      ConsultaSQL("SELECT Nombre FROM DiseñosImpresiones WHERE Nombre = '" & SqlStr(Nombre.Trim) & "' AND NDiseño<>'" & NDiseño & "'", Datset)
      If Datset.Tables(0).Rows.Count > 0 Then
         MensajeError = "Ya existe un diseño con el mismo nombre"
         Return False
      End If
      ' Each grid row needs both a name and report bytes in the Tag; one gap cancels the whole
      ' save.
      For Each Fila As DataGridViewRow In TablaDocumentos2.Rows
         If CStr(Fila.Cells(2).Value) = "" Or Fila.Cells(2).Tag Is Nothing Then
            MensajeError = "Debe indicar el documento para cada tipo de impresión."
            Return False
         End If
      Next
      Dim comando As SqlCommand
      Dim imagen As Byte()
      Dim Consulta As String
      Dim longitudImagen As Integer
      Dim Parametro As SqlParameter
      Dim Parametro2 As SqlParameter
      Dim Parametro3 As SqlParameter
      Dim Parametro4 As SqlParameter
      Dim Parametro5 As SqlParameter

      If NDiseñoModificando <= 0 Then
         ' The code is taken again at save time, so it may differ from the one the constructor
         ' showed if another design was saved in between.
         NDiseño = AsignarCodigo()
         EjecutaSQL("INSERT INTO DiseñosImpresiones (NDiseño,Referencia,Nombre,Ingles) VALUES ('" & NDiseño & "','" & SqlStr(Referencia.Trim) & "','" & SqlStr(Nombre.Trim) & "','" & IIf(Ingles = True, "1", "0") & "')", True, Nothing, Nothing)
      Else
         ' Updates only if the header row still exists; otherwise nothing is written.
         If ExisteMotivoDevolucion(NDiseño) Then
            EjecutaSQL("UPDATE DiseñosImpresiones SET  Referencia='" & SqlStr(Referencia.Trim) & "'," & " Nombre='" & SqlStr(Nombre.Trim) & "'," & " Ingles='" & IIf(Ingles = True, "1", "0") & "' " & " WHERE NDiseño='" & NDiseño & "'", True, Nothing, Nothing)
         Else
            MensajeError = "No existe el diseño a modificar en la base de datos"
            Return False
         End If
      End If
      ' Details are deleted and then reinserted, so after a successful save the grid is the only
      ' source of the design's detail rows.
      EjecutaSQL("Delete DetalleDiseñoImpresion Where NDiseño='" & NDiseño & "'", True, Nothing, Nothing)
      comando = Conexion.CreateCommand
      For Each Fila As DataGridViewRow In TablaDocumentos2.Rows
         ' Each row gets its own command, and the shared connection is opened and closed around
         ' each insert.
         comando = Conexion.CreateCommand
         Consulta = "INSERT INTO DetalleDiseñoImpresion (NDiseño,NTipoDiseño,Nombre,Informe,ImpresionExterna) VALUES (@NDiseño,@NTipoDiseño,@Nombre,@Informe,@ImpresionExterna)"
         Parametro = New SqlParameter("@NDiseño", SqlDbType.Int)
         Parametro2 = New SqlParameter("@NTipoDiseño", SqlDbType.Int)
         Parametro3 = New SqlParameter("@Nombre", SqlDbType.Char)
         Parametro4 = New SqlParameter("@Informe", SqlDbType.Image)
         Parametro5 = New SqlParameter("@ImpresionExterna", SqlDbType.Bit)
         Parametro.Value = CStr(NDiseño)
         Parametro2.Value = CStr(Fila.Cells(0).Value)
         Parametro3.Value = CStr(Fila.Cells(2).Value)
         ' The Tag must hold a Byte array; it is sent as the report file content.
         imagen = CType(Fila.Cells(2).Tag, Byte())
         longitudImagen = imagen.Length
         Parametro4.Value = imagen
         ' An empty flag cell is read as False.
         Parametro5.Value = CBool(ExtraeCampo(Fila.Cells(6).Value, False, "dd/MM/yy"))
         comando.Parameters.Add(Parametro)
         comando.Parameters.Add(Parametro2)
         comando.Parameters.Add(Parametro3)
         comando.Parameters.Add(Parametro4)
         comando.Parameters.Add(Parametro5)
         Conexion.Open()
         Try
            comando.CommandText = Consulta
            comando.ExecuteNonQuery()
            comando.Parameters.Clear()
         Finally
            Conexion.Close()
            comando.Dispose()
         End Try
      Next
      ' Marks the object as saved, so a later Guardar updates instead of inserting again.
      NDiseñoModificando = NDiseño
      Return True
   End Function

   ''' <summary>
   ''' Leaves NDiseñoModificando untouched, so a new object stays in insert mode. Every print type
   ''' is listed with an empty name and report and a false flag.
   ''' </summary>
   Private Sub InicializarVariables()
      NDiseño = AsignarCodigo()
      Referencia = ""
      Nombre = ""
      Ingles = False
      ConsultaSQL("Select NTipoDocumento AS NTipo,Descripcion,'' AS Nombre,'' As Informe, CAST('0' AS bit) as ImpresionExterna from TiposImpresiones order by NTipoDocumento", TablaDocumentos, -1)
   End Sub

   ''' <summary>
   ''' Returns MAX + 1; for example, a highest code of 7 gives 8. With no rows MAX is NULL, which is
   ''' not numeric, so the result is 1.
   ''' </summary>
   Public Shared Function AsignarCodigo() As Integer
      Dim Tabla As New DataTable
      ConsultaSQL("SELECT MAX(NDiseño) as Maximo FROM DiseñosImpresiones", Tabla, -1)
      If IsNumeric(ExtraeCampo(Tabla.Rows(0).Item(0), "", "dd/MM/yy")) = False Then
         Return 1
      Else
         Return ExtraeCampo(Tabla.Rows(0).Item(0), "", "dd/MM/yy") + 1
      End If
   End Function

   ''' <summary>
   ''' Tells whether a header row exists for the code; non-numeric input returns False without
   ''' querying.
   ''' </summary>
   Public Shared Function ExisteMotivoDevolucion(ByVal NDiseño As String) As Boolean
      Dim Tabla As New DataTable
      If IsNumeric(NDiseño) Then
         ConsultaSQL("SELECT NDiseño FROM DiseñosImpresiones WHERE NDiseño='" & NDiseño & "'", Tabla, -1)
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
   ''' Returns the code of the first design flagged Ingles, or 0 when none is. The query has no
   ''' ORDER BY, so if several are flagged, which one wins is not fixed.
   ''' </summary>
   Public Shared Function NMotivoDevolucionDefecto() As Integer
      Dim Tabla As New DataTable
      ConsultaSQL("SELECT NDiseño FROM DiseñosImpresiones WHERE Ingles='1'", Tabla, -1)
      If Tabla.Rows.Count > 0 Then
         Return ExtraeCampo(Tabla.Rows(0)("NDiseño"), 0, "dd/MM/yy")
      Else
         Return 0
      End If
   End Function

   ''' <summary>
   ''' Deletes only the header row for a numeric code; other input is ignored.
   ''' </summary>
   Public Shared Sub Eliminar(ByVal NDiseño As String)
      If IsNumeric(NDiseño) Then
         EjecutaSQL("DELETE DiseñosImpresiones WHERE NDiseño='" & NDiseño & "'", True, Nothing, Nothing)
      End If
   End Sub

   Public Shared Function CargarTablaDiseños() As DataTable
      Dim Tabla As New DataTable
      ' Shows Ingles as Sí or No for display, sorted with flagged designs meant to come first and
      ' then by reference.
      ConsultaSQL("SELECT NDiseño,Referencia,Nombre,CASE Ingles WHEN '1' THEN 'Sí' ELSE 'No' END as Ingles FROM DiseñosImpresiones order by Ingles DESC, Referencia", Tabla, -1)
      Return Tabla
   End Function

   ''' <summary>
   ''' Returns the design code stored on the client, or 0 when the client is not found.
   ''' </summary>
   Public Shared Function CargarDiseñoCliente(ByVal NCliente As String) As Integer
      Dim Tabla As New DataTable
      ConsultaSQL("SELECT NDiseño FROM Clientes WHERE NCliente='" & SqlStr(NCliente) & "'", Tabla, -1)
      If Tabla.Rows.Count > 0 Then
         Return ExtraeCampo(Tabla.Rows(0)("NDiseño"), 0, "dd/MM/yy")
      Else
         Return 0
      End If
   End Function

   ''' <summary>
   ''' Returns Nothing when the design has no report for that print type.
   ''' </summary>
   Public Shared Function CargarDiseñoImpresion(ByVal NDiseño As String, ByVal TipoImpresion As TiposImpresiones) As ReportDocument
      Dim Tabla As New DataTable
      ConsultaSQL("Select Informe from DetalleDiseñoImpresion Where NDiseño='" & SqlStr(NDiseño) & "' and NTipoDiseño='" & CStr(TipoImpresion) & "'", Tabla, -1)
      If Tabla.Rows.Count > 0 Then
         Dim Fila As DataRow = Tabla.Rows(0)
         ' The stored report bytes are written to tempImp.rpt in the startup folder. Each call
         ' overwrites that same file.
         Dim Imagen As Byte() = ExtraeCampo(Fila.Item("Informe"), "", "dd/MM/yy")
         ' Obtenemos la longitud del array de bytes
         Dim longitud As Integer = Imagen.Length
         ' Creamos un FileStream que hará de flujo de bytes
         ' hacia el archivo en disco indicado en la ruta
         Dim fs As FileStream = New FileStream(Application.StartupPath & "\tempImp.rpt", FileMode.Create)
         ' Escribimos el array de bytes en el disco
         fs.Write(Imagen, 0, Convert.ToInt32(Imagen.Length))
         ' Cerramos el flujo de fichero
         fs.Close()
         Dim RdImpresion As New ReportDocument
         ' OpenReportByTempCopy makes the engine work on its own copy, so the next call can
         ' overwrite tempImp.rpt.
         RdImpresion.Load(Application.StartupPath & "\tempImp.rpt", OpenReportMethod.OpenReportByTempCopy)
         Return RdImpresion
      Else
         Return Nothing
      End If
   End Function

   ''' <summary>
   ''' True only when the detail row's flag is set and the external executable is present; a missing
   ''' row gives False.
   ''' </summary>
   Public Shared Function ImpresionExterna(ByVal NDiseño As String, ByVal TipoImpresion As TiposImpresiones) As Boolean
      Dim Tabla As New DataTable
      ConsultaSQL("Select ISNULL(ImpresionExterna,'0') as ImpresionExterna from DetalleDiseñoImpresion Where NDiseño='" & TextoNumerico(NDiseño, "0", -1, False) & "' and NTipoDiseño='" & CStr(TipoImpresion) & "'", Tabla, -1)
      If Tabla.Rows.Count > 0 Then
         If CBool(Tabla.Rows(0).Item("ImpresionExterna")) And File.Exists(Application.StartupPath & "\AplicacionesExternas\ImpresionExterna.exe") Then
            Return True
         Else
            Return False
         End If
      Else
         Return False
      End If
   End Function

   ''' <summary>
   ''' Writes the dataset with its schema to DatosImpresion.xml, then starts the external
   ''' executable. Any exception is discarded, so the caller gets no sign of failure.
   ''' </summary>
   Shared Sub LanzarImpresionExterna(ByVal dsImpresionExterna As ImpresionExterna)
      Try
         dsImpresionExterna.WriteXml(Application.StartupPath & "\AplicacionesExternas\DatosImpresion.xml", XmlWriteMode.WriteSchema)
         Dim proc As New Process
         proc = Process.Start(Application.StartupPath & "\AplicacionesExternas\ImpresionExterna.exe")
      Catch ex As Exception

      End Try
   End Sub
End Class
