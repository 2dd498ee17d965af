Imports TextBoxConFormato
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports AxCRDESIGNERCTRLLib
Imports CrystalDecisions.Shared
Imports System.Data
Imports System.Data.Odbc
Imports System.Data.SqlClient
Imports System.Drawing.Printing

''' <summary>
''' Manages production tasks stored in the Tareas table: loading one by code, saving it, generating
''' new codes per series and year, listing, printing and changing state. An instance is filled
''' either with defaults for a new task or from a database row, and Guardar then writes it by
''' deleting the row under NTareaModificando and inserting the current values. The shared methods
''' work on codes directly, and several of them record operator clock-in and clock-out for a task
''' together with the operator's working-day rows. Code generation (AsignarCodigo) depends on the
''' series list (CargarTablaSeries) always having at least one row.
''' </summary>
Public Class clsTareaProduccion

    ''' <summary>
    ''' The implicit values 0, 1 and 2 are what is stored in Tareas.Estado; CargarTablaTareas and
    ''' ObtenerTareasAbiertas compare against the numbers 0 and 1 directly.
    ''' </summary>
    Public Enum EstadosTareas

        INACTIVA
        ACTIVA
        ARCHIVADA

    End Enum

    Public SerieTarea As String
    Public NTarea As String
    ''' <summary>
    ''' Code under which the row currently exists in the database; an empty value marks a task that
    ''' has not been saved yet, so Guardar's DELETE removes nothing.
    ''' </summary>
    Public NTareaModificando As String
    Public Descripcion As String
    Public Observaciones As String
    Public NOperario As String
    Public NombreOperario As String
    Public FechaTarea As Date
    Public Estado As EstadosTareas
    Public Archivada As Boolean


    Public Sub New()

        InicializarVariables()

    End Sub

    ''' <summary>
    ''' If no row matches CodigoTarea, the object keeps the new-task defaults from
    ''' InicializarVariables, including a freshly generated code and an empty NTareaModificando, so
    ''' saving it inserts a new task.
    ''' </summary>
    Public Sub New(ByVal CodigoTarea As String)


        Dim Tabla As New DataTable
        Dim Registro As DataRow

        InicializarVariables()

        ConsultaSQL("SELECT Operarios.Nombre As Operario, Tareas.* FROM Tareas  LEFT OUTER JOIN Operarios ON Tareas.NOperario=Operarios.NOperario WHERE Tareas.NTarea='" & SqlStr(CodigoTarea) & "'", Tabla)

        If Tabla.Rows.Count > 0 Then

            Registro = Tabla.Rows(0)
            ' The series is taken as the first character of the code, which matches codes built by
            ' AsignarCodigo only for one-character series.
            SerieTarea = Mid(ExtraeCampo(Registro("NTarea"), , "dd/MM/yy"), 1, 1)
            NTarea = ExtraeCampo(Registro("NTarea"), , "dd/MM/yy")
            NTareaModificando = ExtraeCampo(Registro("NTarea"), , "dd/MM/yy")
            Descripcion = ExtraeCampo(Registro("Descripcion"), , "dd/MM/yy")
            Observaciones = ExtraeCampo(Registro("Observaciones"), , "dd/MM/yy")
            NOperario = ExtraeCampo(Registro("NOperario"), , "dd/MM/yy")
            NombreOperario = ExtraeCampo(Registro("Operario"), , "dd/MM/yy")
            ' A null date falls back to the server's current date, and a null state falls back to
            ' ACTIVA.
            FechaTarea = ExtraeCampo(Registro("Fecha"), ObtenerFechaServidor.Date, "dd/MM/yy")
            Estado = ExtraeCampo(Registro("Estado"), EstadosTareas.ACTIVA, "dd/MM/yy")
            Archivada = IIf(ExtraeCampo(Registro("Archivada"), False, "dd/MM/yy") = True, True, False)

        End If

    End Sub

    ''' <summary>
    ''' Returns True only when both the delete and the insert succeed and are committed; on failure
    ''' MensajeError carries the reason and the method returns False.
    ''' </summary>
    Public Function Guardar(Optional ByRef MensajeError As String = "") As Boolean

        Dim Tabla As New DataTable

        ' This check runs both for renamed tasks and for new ones, whose NTareaModificando is
        ' empty: if the wanted code is already taken, a fresh one is generated for the same series
        ' and task date rather than failing.
        If NTareaModificando <> NTarea Then

            Tabla = New DataTable
            ConsultaSQL("SELECT * FROM Tareas WHERE NTarea='" & SqlStr(NTarea) & "'", Tabla)

            If Tabla.Rows.Count > 0 Then

                NTarea = AsignarCodigo(SerieTarea, FechaTarea)

            End If

        End If

        Tabla = New DataTable
        ' The task is always saved under the logged-in operator: NOperario is overwritten with
        ' NOperarioActual, and saving stops if that operator is not found in Operarios.
        ConsultaSQLPrincipal("Select * from Operarios where NOperario='" & SqlStr(NOperarioActual) & "'", Tabla)

        If Tabla.Rows.Count > 0 Then

            NOperario = NOperarioActual

        Else

            MensajeError = "Debe indicar un operario válido para poder guardar"
            Return (False)

        End If

        Conexion.Open()

        Dim RetornoSQL As String = ""
        Dim Transaccion As SqlTransaction

        ' Delete and insert run in one transaction so that a rename or overwrite either fully
        ' replaces the old row or leaves it untouched; Commit is reached only when both statements
        ' return an empty error string.
        IniciaTransaccion(Conexion, Transaccion)

        RetornoSQL = EjecutaSQLTransaccion("DELETE FROM Tareas WHERE NTarea='" & SqlStr(NTareaModificando) & "'", Transaccion)

        If RetornoSQL = "" Then

            RetornoSQL = EjecutaSQLTransaccion("INSERT INTO Tareas (NTarea,NOperario,Fecha,Estado,Descripcion,Observaciones,Archivada) VALUES ('" & _
                                                SqlStr(NTarea) & "'," & _
                                                NOperario & ",'" & _
                                                SqlFecha(FechaTarea, False) & "','" & _
                                                SqlStr(Estado) & "','" & _
                                                SqlStr(Descripcion) & "','" & _
                                                SqlStr(Observaciones) & "','" & IIf(Archivada, "1", "0") & "')", Transaccion)

        End If

        If RetornoSQL = "" Then

            Transaccion.Commit()
            Conexion.Close()

        Else

            Conexion.Close()
            MensajeError = "Error creando la tarea. No se ha realizado ningún cambio en la base de datos" & vbNewLine & _
                            "Detalle del error: " & RetornoSQL
            Return (False)

        End If

        If RetornoSQL = "" Then

            ' After a successful save the stored code becomes the current one, so a later Guardar
            ' on the same object replaces this row instead of leaving a copy.
            NTareaModificando = NTarea

            Return (True)

        Else

        End If

    End Function

    ''' <summary>
    ''' Observaciones and Archivada are not set here and keep their field defaults.
    ''' </summary>
    Private Sub InicializarVariables()

        ' CargarTablaSeries always returns at least one row, so Rows(0) exists; the first series
        ' in alphabetical order becomes the default.
        Dim TablaSerie As DataTable = CargarTablaSeries()

        SerieTarea = ExtraeCampo(TablaSerie.Rows(0)("Serie"), "A", "dd/MM/yy")
        NTarea = AsignarCodigo(SerieTarea, Now)
        NTareaModificando = ""
        FechaTarea = Now
        Descripcion = ""
        NOperario = NOperarioActual
        NombreOperario = OperarioActual
        Estado = EstadosTareas.ACTIVA

    End Sub

    ''' <summary>
    ''' Codes are series + two-digit year + five-digit counter. For series A, the LIKE prefix is A
    ''' plus the year digits; if the highest match ends in 00017, Mid starts at Len("A")+3 = 4,
    ''' reads 00017, and the result ends in 00018. With no match the counter starts at 00001.
    ''' </summary>
    Public Shared Function AsignarCodigo(ByVal Serie As String, ByVal Fecha As Date) As String

        Dim Tabla As New DataTable

        ConsultaSQL("SELECT MAX(NTarea) as Maximo FROM Tareas WHERE NTarea LIKE '" & SqlStr(Serie) & Fecha.ToString("yy") & "%'", Tabla)

        If ExtraeCampo(Tabla.Rows(0)(0), "", "dd/MM/yy") = "" Then

            AsignarCodigo = Serie & Fecha.ToString("yy") & "00001"

        Else

            AsignarCodigo = Serie & Fecha.ToString("yy") & Format(CDbl(Mid(ExtraeCampo(Tabla.Rows(0)(0), , "dd/MM/yy"), Len(Serie) + 3, 5)) + 1, "00000")

        End If

    End Function

    Public Shared Function CargarTablaSeries() As DataTable

        Dim Tabla As New DataTable
        Dim FiltroOcultar As String
        Dim Registro As DataRow

        ' When hidden series are shown, FiltroOcultar stays Nothing, which concatenates as an
        ' empty string so no extra condition is added.
        If Aplicacion.MostrarSeriesOcultas = False Then

            FiltroOcultar = " AND isnull(SeriesTareas.OcultarSerie,0)=0"

        End If

        ConsultaSQL("SELECT Serie FROM SeriesTareas WHERE 1=1 " & FiltroOcultar & " ORDER BY Serie", Tabla)

        ' An empty result is padded with a single in-memory series A, so callers can always read
        ' Rows(0).
        If Tabla.Rows.Count <= 0 Then

            Registro = Tabla.NewRow
            Registro("Serie") = "A"
            Tabla.Rows.Add(Registro)

        End If

        Return (Tabla)

    End Function

    Public Shared Function ExisteTarea(ByVal NTarea As String) As Boolean

        Dim Tabla As New DataTable

        ConsultaSQL("SELECT NTarea FROM Tareas WHERE NTarea='" & SqlStr(NTarea) & "'", Tabla)

        If Tabla.Rows.Count > 0 Then

            Return True

        Else

            Return False

        End If

    End Function

    Public Shared Sub Eliminar(ByVal NTarea As String)

        Dim Tabla As New DataTable

        EjecutaSQL("DELETE FROM Tareas WHERE NTarea='" & SqlStr(NTarea) & "'", True)

    End Sub

    Public Shared Sub CambiarEstadoTarea(ByVal NTarea As String, ByVal Estado As Integer)

        EjecutaSQL("UPDATE Tareas SET Estado='" & Estado & "' WHERE NTarea='" & SqlStr(NTarea) & "'", True)

    End Sub

    ''' <summary>
    ''' Filtro is appended after WHERE 1=1, so callers must pass either an empty string or text
    ''' starting with AND.
    ''' </summary>
    Public Shared Function CargarTablaTareas(ByVal Filtro As String) As DataTable

        Dim Tabla As New DataTable
        Dim Registro As DataRow

        ConsultaSQL("SELECT DISTINCT Operarios.Nombre as Operario, 0 AS ColorFila,Tareas.NTarea, Tareas.Estado, Tareas.Descripcion, Tareas.Fecha, Tareas.Archivada, '' AS NombreEstado  FROM Tareas LEFT OUTER JOIN  Operarios ON Tareas.NOperario = Operarios.NOperario LEFT OUTER JOIN SeriesTareas ON Tareas.NTarea = SeriesTareas.Serie WHERE 1=1 " & Filtro & " ORDER BY Tareas.NTarea", Tabla)

        ' ColorFila and NombreEstado are placeholder columns from the query, filled here per row:
        ' archived rows are blue regardless of state, state 0 is salmon, state 1 is green, and any
        ' other state keeps 0 and an empty name.
        For Each Registro In Tabla.Rows

            Select Case CBool(ExtraeCampo(Registro("Archivada"), False, "dd/MM/yy"))

                Case True

                    Registro("ColorFila") = Color.LightSteelBlue.ToArgb
                    Registro("NombreEstado") = EstadosTareas.ARCHIVADA

                Case Else

                    Select Case ExtraeCampo(Registro("Estado"), "", "dd/MM/yy")

                        Case 0

                            Registro("ColorFila") = Color.Salmon.ToArgb
                            Registro("NombreEstado") = EstadosTareas.INACTIVA

                        Case 1

                            Registro("ColorFila") = Color.LightGreen.ToArgb
                            Registro("NombreEstado") = EstadosTareas.ACTIVA

                    End Select

            End Select

        Next

        Return (Tabla)

    End Function

    Public Shared Sub ImprimirResumen(ByVal NTarea As String, _
                                        ByVal NDiseño As String, _
                                        Optional ByVal Previsualizar As Boolean = False, _
                                        Optional ByVal SolicitarImpresora As Boolean = False, _
                                        Optional ByVal ParametrosImpresion As System.Drawing.Printing.PrinterSettings = Nothing)

        ' The task is reloaded through the constructor, so an unknown code prints the defaults of
        ' a new task.
        Dim Orden As New clsTareaProduccion(NTarea)
        Dim DSOrden As New DataSetImp
        Dim Resumen
        Dim dlgImp As dlgImprimir
        Dim Dialogo As PrintDialog

        CargarDatosEmpresa(DSOrden, False, System.Drawing.RotateFlipType.RotateNoneFlipNone, 2500, 420)

        DSOrden.Orden.AddOrdenRow(Orden.NTarea, Orden.Descripcion, Orden.Estado, Orden.FechaTarea, "", Orden.Observaciones, "", "")

        If moduloSinTallaColor = False Then

            Resumen = New lstResumenTarea

        Else

            Resumen = New lstResumenTarea

        End If

        If Not Resumen Is Nothing Then

            Resumen.SetDataSource(DSOrden)

            ' Output is chosen in priority order: preview dialog, then a printer chosen by the
            ' user, then the given printer settings, otherwise one copy on the report's default
            ' printer.
            If Previsualizar = True Then

                dlgImp = New dlgImprimir
                dlgImp.Impresora.ReportSource = Resumen
                dlgImp.Impresora.Refresh()
                dlgImp.ShowDialog()
                dlgImp.Dispose()

            ElseIf SolicitarImpresora = True Then
                Dialogo = New System.Windows.Forms.PrintDialog
                Dialogo.PrinterSettings = New Printing.PrinterSettings
                If Dialogo.ShowDialog = DialogResult.OK Then
                    Resumen.PrintOptions.PrinterName = Dialogo.PrinterSettings.PrinterName
                    Resumen.PrintToPrinter(Dialogo.PrinterSettings.Copies, Dialogo.PrinterSettings.Collate, Dialogo.PrinterSettings.FromPage, Dialogo.PrinterSettings.ToPage)
                End If
            ElseIf Not ParametrosImpresion Is Nothing Then
                Resumen.PrintOptions.PrinterName = ParametrosImpresion.PrinterName
                Resumen.PrintToPrinter(ParametrosImpresion.Copies, ParametrosImpresion.Collate, ParametrosImpresion.FromPage, ParametrosImpresion.ToPage)
            Else
                Resumen.PrintToPrinter(1, False, 0, 0)
            End If

            Resumen.Close()
            Resumen.Dispose()

        Else

            MsgBox("No se ha especificado el diseño de impresión.", MsgBoxStyle.Exclamation)

        End If

    End Sub
    ''' <summary>
    ''' An empty NTarea opens the form for a new task; Dialogo picks a modal window instead of one
    ''' opened through Principal.AbrirForm, and the caption shows the task code.
    ''' </summary>
    Public Shared Sub AbrirFormDetalleTarea(Optional ByVal NTarea As String = "", Optional ByVal Dialogo As Boolean = False)

        Dim FormDetalle As New frmDetalleTarea

        FormDetalle.NTareaCargar = NTarea

        If NTarea = "" Then

            If Dialogo = True Then

                FormDetalle.Text = "Nueva tarea"
                FormDetalle.ShowDialog()

            Else

                Principal.AbrirForm(FormDetalle, "Nueva tarea")

            End If

        Else

            If Dialogo = True Then

                FormDetalle.Text = "tarea " & NTarea
                FormDetalle.ShowDialog()

            Else

                Principal.AbrirForm(FormDetalle, "tarea " & NTarea)

            End If

        End If

    End Sub

    ''' <summary>
    ''' Matching is case-insensitive; an unknown name leaves the return value at the enum default,
    ''' which is INACTIVA.
    ''' </summary>
    Public Shared Function NumeroEstado(ByVal NombreEstado As String) As EstadosTareas

        Select Case NombreEstado.ToUpper

            Case "INACTIVA"

                NumeroEstado = EstadosTareas.INACTIVA

            Case "ACTIVA"

                NumeroEstado = EstadosTareas.ACTIVA

            Case "ARCHIVADA"

                NumeroEstado = EstadosTareas.ARCHIVADA

        End Select

    End Function

    ''' <summary>
    ''' A value outside the three states returns Nothing.
    ''' </summary>
    Public Shared Function NombreEstado(ByVal NumeroEstado As EstadosTareas) As String

        Select Case NumeroEstado

            Case EstadosTareas.INACTIVA

                NombreEstado = "INACTIVA"

            Case EstadosTareas.ACTIVA

                NombreEstado = "ACTIVA"

            Case EstadosTareas.ARCHIVADA

                NombreEstado = "ARCHIVADA"

        End Select

    End Function

    Public Shared Function CargarTablaEstadosTarea() As DataTable

        Dim Tabla As New DataTable
        Dim Estado As EstadosTareas = New EstadosTareas

        Tabla.Columns.Add("NEstado", GetType(Integer))
        Tabla.Columns.Add("Estado", GetType(String))

        Dim enumValores As Array = [Enum].GetValues(Estado.GetType())
        Dim indice As Integer

        ' Only INACTIVA and ACTIVA are added, so ARCHIVADA is never offered as a selectable state
        ' in this table.
        For indice = 0 To enumValores.GetLength(0) - 1

            Select Case enumValores(indice)

                Case EstadosTareas.INACTIVA

                    Tabla.Rows.Add(0, "INACTIVA")

                Case EstadosTareas.ACTIVA

                    Tabla.Rows.Add(1, "ACTIVA")

            End Select

        Next

        Return (Tabla)

    End Function

    ''' <summary>
    ''' Only appends a history row stamped with the server time; the task's own state is changed
    ''' separately with CambiarEstadoTarea.
    ''' </summary>
    Public Shared Function RegistrarCambioEstadoTarea(ByVal NOperario As Integer, ByVal IDTerminal As Integer, ByVal NTarea As String, ByVal Estado As Integer)

        EjecutaSQL("INSERT INTO RegistroCambioEstadoTarea (NOperario,IDTerminal,NTarea,Estado,Fecha) VALUES ('" & _
                        NOperario & "','" & _
                        IDTerminal & "','" & _
                        SqlStr(NTarea) & "','" & _
                        Estado & "','" & _
                        ObtenerFechaServidor() & "')", True)

    End Function

    ''' <summary>
    ''' Clocks an operator into a task: a new entry row is added only if the operator has no open
    ''' entry (FechaSalida null) on that task, so repeated calls do not duplicate it.
    ''' </summary>
    Public Shared Sub ValidarOperario(ByVal NOperario As Integer, ByVal IDTerminal As Integer, ByVal NTarea As String)

        Dim Tabla As New DataTable
        Dim FechaHora As Date = ObtenerFechaServidor()

        ConsultaSQL("SELECT * FROM ValidacionOperariosProduccion WHERE NTarea='" & SqlStr(NTarea) & "' AND NOperario='" & NOperario & "' AND FechaSalida IS NULL", Tabla)

        If Tabla.Rows.Count = 0 Then

            EjecutaSQL("INSERT INTO ValidacionOperariosProduccion (NOperario,IDTerminal,NTarea,FechaEntrada) VALUES ('" & _
                            NOperario & "','" & _
                            IDTerminal & "','" & _
                            SqlStr(NTarea) & "','" & _
                            FechaHora & "')", True)

        End If

        ' Working-day handling: if today has no row and the operator has no unfinished day, a new
        ' day starts now; if today's row exists, it is reopened by clearing FinJornada and
        ' TiempoJornada.
        ConsultaSQL("SELECT * FROM JornadasOperarios WHERE NOperario='" & NOperario & "' AND Fecha='" & Format(FechaHora, "dd/MM/yyyy") & "'", Tabla)

        If Tabla.Rows.Count = 0 Then

            ConsultaSQL("SELECT * FROM JornadasOperarios WHERE NOperario='" & NOperario & "' AND FinJornada IS NULL", Tabla)

            If Tabla.Rows.Count = 0 Then

                EjecutaSQL("INSERT INTO JornadasOperarios(Fecha,NOperario,InicioJornada) VALUES ('" & _
                                Format(FechaHora, "dd/MM/yyyy") & "','" & _
                                NOperario & "','" & _
                                FechaHora & "')", True)

            End If

        Else

            EjecutaSQL("UPDATE JornadasOperarios SET FinJornada=NULL, TiempoJornada=NULL WHERE Fecha='" & Format(FechaHora, "dd/MM/yyyy") & "' AND NOperario='" & NOperario & "'", True)

        End If

    End Sub

    ''' <summary>
    ''' Closes the operator's open entry on the task with the server time; entries already closed
    ''' are left alone.
    ''' </summary>
    Public Shared Function SalidaOperarioTarea(ByVal NTarea As String, ByVal NOperario As Integer)

        EjecutaSQL("UPDATE ValidacionOperariosProduccion SET FechaSalida='" & ObtenerFechaServidor() & "' WHERE NTarea='" & SqlStr(NTarea) & "' AND NOperario='" & NOperario & "' AND FechaSalida IS NULL", True)

    End Function
    ''' <summary>
    ''' Same as SalidaOperarioTarea but closes the open entries of every operator on the task.
    ''' </summary>
    Public Shared Function SalidaTodosOperariosTarea(ByVal NTarea As String)

        EjecutaSQL("UPDATE ValidacionOperariosProduccion SET FechaSalida='" & ObtenerFechaServidor() & "' WHERE NTarea='" & SqlStr(NTarea) & "' AND FechaSalida IS NULL", True)

    End Function

    ''' <summary>
    ''' Lists active tasks (Estado = 1) with whether the operator has an open entry on each.
    ''' Validacion = True returns tasks the operator is not clocked into; False returns those they
    ''' are.
    ''' </summary>
    Public Shared Function ObtenerTareasAbiertas(ByVal NOperario As Integer, ByVal Validacion As Boolean) As DataTable

        Dim Tabla As New DataTable

        ConsultaSQL("SELECT DISTINCT T1.FechaEntrada, Tareas.NTarea, Tareas.Descripcion, " & _
                                    "ISNULL(T1.Validacion,'No Validado') AS Validacion FROM Tareas LEFT OUTER JOIN " & _
                                    "(SELECT FechaEntrada, NTarea, CASE FechaEntrada WHEN NULL THEN 'No Validado' ELSE 'Validado   ' END AS Validacion FROM" & _
                                    " ValidacionOperariosProduccion WHERE NOperario = '" & NOperario & "' AND FechaSalida IS NULL) T1  " & _
                                    "ON Tareas.NTarea = T1.NTarea  " & _
                                    " WHERE Tareas.Estado = 1 AND ISNULL(T1.Validacion, 'No Validado') ='" & IIf(Validacion = True, "No Validado", "Validado   ") & "'" & _
                                    " ORDER BY Tareas.NTarea", Tabla)

        ObtenerTareasAbiertas = Tabla


    End Function

End Class
