' Saves a production template from this dialog. Guardar validates the grids and checks the
' template name and code against GruposProduccion, then inserts or updates the header row and
' calls the four Guardar* routines. Each routine deletes every row for the template code in its
' detail table and writes one row per grid row again, so the stored details replace the old ones
' instead of merging with them. Where a table has an Indice column, it counts from 0 in grid
' order. Text values pass through TextoSQL before going between quotes in the SQL string.
Partial Public Class dlgAsociacionParametrosProcesosProduccion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns an empty string for Nothing or DBNull. Otherwise it returns the value's text with
    ''' each single quote doubled, so d'agua becomes d''agua and the quote stays inside the quoted
    ''' literal.
    ''' </summary>
    Private Function TextoSQL(ByVal Valor As Object) As String
        If Valor Is Nothing OrElse IsDBNull(Valor) Then Return ""
        Return CStr(Valor).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Rewrites ProduccionGrupos for the template. Each dgParametros row gives one row holding its
    ''' position as Indice, the parameter number, and the code of the process whose Nombre matches
    ''' the row's process cell.
    ''' </summary>
    Private Sub GuardarEstadoColumnas(ByVal NPlantilla As Integer)
        Dim DatSetParam As DataSet
        Dim Fila As DataGridViewRow
        Dim Indx, Codigo, Tipo As Integer
        Dim NParametro, Consulta As String

        DatSetParam = New DataSet
        Indx = 0

        ' Stops before deleting anything if a row has an empty parameter cell. Guardar makes the
        ' same check before calling, so when called from there this loop finds nothing.
        For Each Fila In dgParametros.Rows
            If Fila.Cells(cParametro.Name).Value = "" Then
                MsgBox("Alguna linea no está correctamente configurada")
                Exit Sub
            End If
        Next

        'Primeras líneas
        Consulta = "Delete from Producciongrupos where ngrupo='" & NPlantilla & "'"
        ' The old rows are deleted before the loop, and Indx starts at 0, so the rewritten rows
        ' get Indice 0, 1, 2… in grid order.
        Call EjecutaSQL(Consulta, True, Nothing, Nothing)

        For Each Fila In dgParametros.Rows
            'Obtener el código del proceso al que pertenece el parámetro
            NParametro = Fila.Cells(cNParametro.Name).Value
            ' Maps the type label to 0–3. A label outside these four leaves Tipo with the previous
            ' row's value, or 0 on the first row.
            Select Case Fila.Cells(cTipoParametro.Name).Value
                Case "Alfanumérico"
                    Tipo = 0
                Case "Numérico"
                    Tipo = 1
                Case "Booleano (Sí/No)"
                    Tipo = 2
                Case "Lista Valores"
                    Tipo = 3
            End Select
            ' Looks up the process by its name and reads Codigo from the first matching row,
            ' passing it through ExtraeCampo with 0 as the second argument.
            Call ConsultaSQL("SELECT * FROM ProcesosProduccion WHERE Nombre='" & TextoSQL(Fila.Cells(cProcesoParametro.Name).Value) & "'", DatSetParam)
            If DatSetParam.Tables(0).Rows.Count > 0 Then
                Codigo = ExtraeCampo(DatSetParam.Tables(0).Rows(0)("Codigo"), 0, "dd/MM/yy")
            Else
                ' A process name with no match stores the parameter with NProceso 0.
                Codigo = 0
            End If
            'Insertar parámetro
            Consulta = "Insert into ProduccionGrupos (NGrupo, Indice, nCaracteristica,NProceso) values ('" & NPlantilla & "', '" & Indx & "', '" & TextoSQL(NParametro) & "','" & Codigo & "')"
            Call EjecutaSQL(Consulta, True, Nothing, Nothing)
            Indx = Indx + 1
        Next
    End Sub

    ''' <summary>
    ''' Rewrites ProduccionProcesosGrupos with one row per phase in dgFasesProceso. The grid's
    ''' new-row placeholder is skipped, so Indice counts only the rows actually saved.
    ''' </summary>
    Private Sub GuardarProcesos(ByVal NPlantilla As Integer)
        Dim CreacionAutomatica1, CreacionAutomatica2, CreacionAutomatica3 As Boolean
        Dim ValEnvase1, ValEnvase2, ValEnvase3 As New Integer
        Dim VectorRes, VectorRes2, VectorRes3 As String()
        Dim Fila As DataGridViewRow
        Dim Indx As Integer = 0

        'Primeras líneas
        Dim Consulta As String = "Delete from ProduccionProcesosGrupos where ngrupo='" & NPlantilla & "'"
        Call EjecutaSQL(Consulta, True, Nothing, Nothing)

        For Each Fila In dgFasesProceso.Rows
            If Not Fila.IsNewRow Then
                ' Resets the per-row values so that a row without container settings stores False
                ' and 0 instead of the previous row's values.
                CreacionAutomatica1 = False : CreacionAutomatica2 = False : CreacionAutomatica3 = False
                ValEnvase1 = 0 : ValEnvase2 = 0 : ValEnvase3 = 0
                ' When a container checkbox is off, its labelling tag is cleared, so that
                ' container's EtiquetadoEnvase column is saved empty through TextoSQL.
                If Fila.Cells(cEnvase1.Name).Value = False Then Fila.Cells(cModEnvase1.Name).Tag = Nothing
                If Fila.Cells(cEnvase2.Name).Value = False Then Fila.Cells(cModEnvase2.Name).Tag = Nothing
                If Fila.Cells(cEnvase3.Name).Value = False Then Fila.Cells(cModEnvase3.Name).Tag = Nothing
                ' Reads the automatic-creation settings only when the tag is not empty and the
                ' checkbox value, passed through ExtraeCampo, equals True. Otherwise the reset
                ' False and 0 are stored.
                If CStr(Fila.Cells(cEnvase1.Name).Tag) <> "" And ExtraeCampo(Fila.Cells(cEnvase1.Name).Value, False, "dd/MM/yy") = True Then
                    ' The tag holds "Medio/Valor". Part 0 is converted to Boolean and part 1 to
                    ' Integer, so "True/5" gives CreacionAutomatica1 = True and ValEnvase1 = 5. The tag must
                    ' have both parts or the conversion fails.
                    VectorRes = Fila.Cells(cEnvase1.Name).Tag.ToString.Split("/")
                    CreacionAutomatica1 = VectorRes(0)
                    ValEnvase1 = VectorRes(1)
                End If
                ' Containers 2 and 3 follow the same rule as container 1, each with its own
                ' checkbox and tag.
                If CStr(Fila.Cells(cEnvase2.Name).Tag) <> "" And ExtraeCampo(Fila.Cells(cEnvase2.Name).Value, False, "dd/MM/yy") = True Then
                    VectorRes2 = Fila.Cells(cEnvase2.Name).Tag.ToString.Split("/")
                    CreacionAutomatica2 = VectorRes2(0)
                    ValEnvase2 = VectorRes2(1)
                End If
                If CStr(Fila.Cells(cEnvase3.Name).Tag) <> "" And ExtraeCampo(Fila.Cells(cEnvase3.Name).Value, False, "dd/MM/yy") = True Then
                    VectorRes3 = Fila.Cells(cEnvase3.Name).Tag.ToString.Split("/")
                    CreacionAutomatica3 = VectorRes3(0)
                    ValEnvase3 = VectorRes3(1)
                End If

                ' Each container name comes from the header of the column just before its
                ' cModEnvase column. Mid starts at IndexOf(":") + 3, which skips the colon and the
                ' next character, so "Envase 1: Caja" gives "Caja". A header with no colon gives
                ' IndexOf -1, so Mid starts at position 2 and only the first character is dropped.
                ' Boolean values are concatenated as the text True or False.
                Consulta = "INSERT INTO ProduccionProcesosGrupos (NGrupo,Indice,NProceso,Creacion,Validacion,Envase1,Envase2,Envase3,Finalizacion," &
                "NomEnvase1,NomEnvase2,NomEnvase3,CreacionAutomaticaEnvase1,CreacionAutomaticaEnvase2,CreacionAutomaticaEnvase3,CantidadAutomaticaEnvase1," &
                "CantidadAutomaticaEnvase2,CantidadAutomaticaEnvase3,EtiquetadoUnidad,EtiquetadoEnvase1,EtiquetadoEnvase2,EtiquetadoEnvase3,ConexionMaquinas,EspecificarUnidadesMolde," &
                "OcultarNivelesSaldo,EspecificarMotivoSaldo) " &
                "values ('" & NPlantilla & "','" & Indx & "','" & TextoSQL(Fila.Cells(cNProceso.Name).Value) & "','" & TextoSQL(Fila.Cells(cCreacion.Name).Value) & "','" & TextoSQL(Fila.Cells(cValidacion.Name).Value) &
                "','" & TextoSQL(Fila.Cells(cEnvase1.Name).Value) & "','" & TextoSQL(Fila.Cells(cEnvase2.Name).Value) & "','" & TextoSQL(Fila.Cells(cEnvase3.Name).Value) &
                "','" & TextoSQL(Fila.Cells(cFinalizacion.Name).Value) & "','" & TextoSQL(Mid(dgFasesProceso.Columns(cModEnvase1.Index - 1).HeaderText, dgFasesProceso.Columns(cModEnvase1.Index - 1).HeaderText.IndexOf(":") + 3)) &
                "','" & TextoSQL(Mid(dgFasesProceso.Columns(cModEnvase2.Index - 1).HeaderText, dgFasesProceso.Columns(cModEnvase2.Index - 1).HeaderText.IndexOf(":") + 3)) &
                "','" & TextoSQL(Mid(dgFasesProceso.Columns(cModEnvase3.Index - 1).HeaderText, dgFasesProceso.Columns(cModEnvase3.Index - 1).HeaderText.IndexOf(":") + 3)) &
                "','" & CreacionAutomatica1 & "','" & CreacionAutomatica2 & "','" & CreacionAutomatica3 & "','" & ValEnvase1 & "','" & ValEnvase2 & "','" & ValEnvase3 &
                "','" & TextoSQL(Fila.Cells(cEtiquetado.Name).Tag) & "','" & TextoSQL(Fila.Cells(cModEnvase1.Name).Tag) & "','" & TextoSQL(Fila.Cells(cModEnvase2.Name).Tag) & "','" & TextoSQL(Fila.Cells(cModEnvase3.Name).Tag) &
                "','" & TextoSQL(Fila.Cells(cConexionMaquinas.Name).Value) & "','" & TextoSQL(Fila.Cells(cEspecificarUnidadesMolde.Name).Value) & "','" & TextoSQL(Fila.Cells(cOcultarNivelesSaldo.Name).Value) & "','" & TextoSQL(Fila.Cells(cEspecificarMotivoSaldo.Name).Value) & "')"
                Call EjecutaSQL(Consulta, True, Nothing, Nothing)

                Indx = Indx + 1
            End If
        Next
    End Sub

    ''' <summary>
    ''' Rewrites ProduccionMaquinas with each dgMaquinas row's machine number and the code of its
    ''' process, looked up by name. A name that is not found stores 0. Unlike the other detail
    ''' tables, no Indice is stored here.
    ''' </summary>
    Private Sub GuardarMaquinas(ByVal NPlantilla As Integer)
        Dim Fila As DataGridViewRow
        Dim TablaConsulta As New DataTable
        Dim Codigo, CodProceso As Integer

        'Primeras líneas
        Dim Consulta As String = "Delete from ProduccionMaquinas where ngrupo='" & NPlantilla & "'"
        Call EjecutaSQL(Consulta, True, Nothing, Nothing)

        For Each Fila In dgMaquinas.Rows
            Codigo = Fila.Cells(cNMaquina.Name).Value
            'Obtener el código del proceso al que pertenece 
            Call ConsultaSQL("SELECT * FROM ProcesosProduccion WHERE Nombre='" & TextoSQL(Fila.Cells(cProcesoMaquina.Name).Value) & "'", TablaConsulta, -1)
            If TablaConsulta.Rows.Count > 0 Then
                CodProceso = ExtraeCampo(TablaConsulta.Rows(0)("Codigo"), 0, "dd/MM/yy")
            Else
                CodProceso = 0
            End If
            'Insertar producto
            Consulta = "Insert into ProduccionMaquinas (NGrupo, NMaquina ,NProceso) values ('" & NPlantilla & "', '" & Codigo & "','" & CodProceso & "')"
            Call EjecutaSQL(Consulta, True, Nothing, Nothing)
        Next
    End Sub

    ''' <summary>
    ''' Rewrites ProduccionNivelesSaldo with each level name from dgNivelSaldo in grid order, with
    ''' Indice counting from 0.
    ''' </summary>
    Private Sub GuardarNivelesSaldo(ByVal NPlantilla As Integer)
        Dim Fila As DataGridViewRow
        Dim Indx As Integer = 0
        Dim NomNivel As String

        'Primeras líneas
        Dim Consulta As String = "Delete from ProduccionNivelesSaldo where ngrupo='" & NPlantilla & "'"
        Call EjecutaSQL(Consulta, True, Nothing, Nothing)

        For Each Fila In dgNivelSaldo.Rows
            NomNivel = Fila.Cells(cNNivelSaldo.Name).Value
            Consulta = "Insert into ProduccionNivelesSaldo (NGrupo, Indice, NNivel) values ('" & NPlantilla & "', '" & Indx & "', '" & TextoSQL(NomNivel) & "')"
            Call EjecutaSQL(Consulta, True, Nothing, Nothing)
            Indx = Indx + 1
        Next
    End Sub

    ''' <summary>
    ''' Opens the parameter dialog modally with this form as owner. A row is added only when the
    ''' dialog leaves NCaracteristica non-empty. Its process column starts as &lt;SIN DEFINIR&gt;,
    ''' which Guardar rejects until a process is chosen.
    ''' </summary>
    Private Sub btnMasParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMasParametro.Click
        Dim dlgParametro As New dlgParametrosProduccion

        dlgParametro.Owner = Me
        dlgParametro.ShowDialog()
        If dlgParametro.NCaracteristica <> "" Then
            'Introduzco ahora la línea en el grid
            dgParametros.Rows.Add(dlgParametro.NCaracteristica, dlgParametro.TipoProducto, dlgParametro.Nombre, "<SIN DEFINIR>")
        End If
    End Sub

    Private Sub btnMenosParametro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMenosParametro.Click
        ' Removes a row only when exactly one is selected. With no rows or several rows selected,
        ' the button does nothing.
        If dgParametros.SelectedRows.Count = 1 Then
            dgParametros.Rows.Remove(dgParametros.SelectedRows(0))
        End If
    End Sub

    ''' <summary>
    ''' Validates the form, then saves the header and details. Each validation failure shows a
    ''' message, and a failing grid row is also selected with its tab brought forward. The method
    ''' then returns before anything is written.
    ''' </summary>
    Private Sub Guardar()
        Dim Fila As DataGridViewRow
        Dim TablaConsulta As DataTable
        If txtNombre.Text = "" Then
            MsgBox("Debe introducir el nombre de la plantilla", MsgBoxStyle.Information)
            SetFocus2(txtNombre)
        Else
            ' Commits any cell still being edited, so that the checks and saves below see the
            ' user's last entry.
            dgParametros.EndEdit()
            dgFasesProceso.EndEdit()
            dgNivelSaldo.EndEdit()
            dgMaquinas.EndEdit()
            Dim Indx2 As Integer
            For Each Fila In dgParametros.Rows
                If Fila.Cells(cParametro.Name).Value = "" Then
                    MsgBox("Alguna linea no está correctamente configurada")
                    Exit Sub
                End If
                If Fila.Cells(cProcesoParametro.Name).Value = "<SIN DEFINIR>" Then
                    dgParametros.ClearSelection()
                    Fila.Selected = True
                    TabControl1.SelectedTab = tpParametros
                    MsgBox("Debe indicar el proceso al que pertenece el parámetro", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next
            'Ver posible fila repetida
            For Indx1 As Integer = 0 To dgParametros.Rows.Count - 1
                ' Compares each pair of rows once, because Indx2 starts after Indx1; for three
                ' rows the pairs are (0,1), (0,2) and (1,2). A parameter may repeat across
                ' processes but not within one, and the later row of a duplicate pair is the one
                ' highlighted.
                For Indx2 = Indx1 + 1 To dgParametros.Rows.Count - 1
                    If dgParametros.Rows(Indx1).Cells(cParametro.Name).Value = dgParametros.Rows(Indx2).Cells(cParametro.Name).Value And
                     dgParametros.Rows(Indx1).Cells(cProcesoParametro.Name).Value = dgParametros.Rows(Indx2).Cells(cProcesoParametro.Name).Value Then
                        dgParametros.ClearSelection()
                        dgParametros.Rows(Indx2).Selected = True
                        TabControl1.SelectedTab = tpParametros
                        MsgBox("No se puede repetir un parámetro para un mismo proceso", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                Next
            Next

            'Control de máquinas
            For Each Fila In dgMaquinas.Rows
                If Fila.Cells(cProcesoMaquina.Name).Value = "<SIN DEFINIR>" Then
                    dgMaquinas.ClearSelection()
                    Fila.Selected = True
                    TabControl1.SelectedTab = tpMaquinas
                    MsgBox("Debe indicar el proceso al que pertenece la máquina", MsgBoxStyle.Information)
                    Exit Sub
                End If
            Next
            'Ver posible fila repetida
            For Indx1 As Integer = 0 To dgMaquinas.Rows.Count - 1
                ' Runs the same pairwise check for machines, keyed on machine number plus process.
                For Indx2 = Indx1 + 1 To dgMaquinas.Rows.Count - 1
                    If dgMaquinas.Rows(Indx1).Cells(cNMaquina.Name).Value = dgMaquinas.Rows(Indx2).Cells(cNMaquina.Name).Value And
                     dgMaquinas.Rows(Indx1).Cells(cProcesoMaquina.Name).Value = dgMaquinas.Rows(Indx2).Cells(cProcesoMaquina.Name).Value Then
                        dgMaquinas.ClearSelection()
                        dgMaquinas.Rows(Indx2).Selected = True
                        TabControl1.SelectedTab = tpMaquinas
                        MsgBox("No se puede repetir una máquina para un mismo proceso", MsgBoxStyle.Information)
                        Exit Sub
                    End If
                Next
            Next

            TablaConsulta = New DataTable
            'Ver si la plantilla existe
            Call ConsultaSQL("SELECT Nombre FROM GruposProduccion WHERE Nombre='" & TextoSQL(txtNombre.Text) & "' AND Codigo<>'" & TextoSQL(txtCodigo.Text) & "'", TablaConsulta, -1)

            ' A name counts as taken only when a different template code uses it, so saving a
            ' template again under its own name passes.
            If TablaConsulta.Rows.Count > 0 Then
                MsgBox("Ya existe una plantilla con este nombre", MsgBoxStyle.Information)
                SetFocus2(txtNombre)
            Else
                ' A new template's code must not exist yet, and an edited template's code must
                ' already exist. Either failure returns before any detail table is touched.
                If Not Modificado Then
                    Call ConsultaSQL("SELECT Codigo FROM GruposProduccion WHERE  Codigo='" & TextoSQL(txtCodigo.Text) & "'", TablaConsulta, -1)
                    If TablaConsulta.Rows.Count <= 0 Then
                        ' ConsumoAutomaticoMP is stored as the checkbox state in its text form,
                        ' True or False.
                        Dim Consulta As String = "INSERT INTO GruposProduccion (Codigo,Nombre,Observaciones,ConsumoAutomaticoMP) VALUES ('" & TextoSQL(txtCodigo.Text) & "','" & TextoSQL(txtNombre.Text) & "','" & TextoSQL(txtObservaciones.Text) & "','" & chConsumoAutomaticoMP.Checked & "')"
                        Call EjecutaSQL(Consulta, True, Nothing, Nothing)
                    Else
                        MsgBox("Ya existe este código de plantilla", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                Else
                    'Modificación de la plantilla
                    Call ConsultaSQL("SELECT Codigo FROM GruposProduccion WHERE Codigo='" & TextoSQL(txtCodigo.Text) & "'", TablaConsulta, -1)
                    If TablaConsulta.Rows.Count > 0 Then
                        Dim Consulta As String = "UPDATE GruposProduccion SET Nombre='" & TextoSQL(txtNombre.Text) & "',Observaciones='" & TextoSQL(txtObservaciones.Text) & "',ConsumoAutomaticoMP='" & chConsumoAutomaticoMP.Checked & "'WHERE Codigo='" & TextoSQL(txtCodigo.Text) & "'"
                        Call EjecutaSQL(Consulta, True, Nothing, Nothing)
                    Else
                        MsgBox("No existe la plantilla a modificar en la base de datos", MsgBoxStyle.Critical)
                        Exit Sub
                    End If
                End If
                ' The details are written only after the header row exists. txtCodigo.Text is
                ' converted to Integer for each call, and each call replaces that template's rows
                ' in its table.
                GuardarProcesos(txtCodigo.Text)
                GuardarEstadoColumnas(txtCodigo.Text)
                GuardarNivelesSaldo(txtCodigo.Text)
                GuardarMaquinas(txtCodigo.Text)
                Bloquear(False)

                Call Habilitar(False)
                ' After an edit, the template is reloaded by its code. After a creation, the
                ' template list is rebuilt and the last row of Tabla is selected.
                If Modificado Then
                    Call CargarPlantilla(txtCodigo.Text)
                Else
                    Call GeneraTablaPlantillas()
                    Tabla.ClearSelection()
                    Tabla.Rows(Tabla.Rows.Count - 1).Selected = True
                End If
            End If
        End If
    End Sub

End Class
