' Loads production templates (GruposProduccion) into a dialog and, for a chosen template code,
' fills its header fields and the grids of phases, balance levels, machines and parameters, each
' from its own query filtered on that code. Load lists the templates in Tabla and leaves the
' editing tabs disabled. The Cargar* methods each clear their grid before refilling it, so calling
' them again for another template replaces rather than appends rows. CargarProcesos also rewrites
' the packaging column headers and finishes by handing a process type to CambioTipoProceso.
' Habilitar is the one switch that turns the tab controls and the three editable grids on or off
' together.
Partial Public Class dlgAsociacionParametrosProcesosProduccion
    Inherits System.Windows.Forms.Form

    Private Sub dlgAsociacionParametrosProcesosProduccion_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The template list is filled before anything is disabled, so Tabla stays usable for
        ' picking a template while the tabs stay locked.
        GeneraTablaPlantillas()

        dgFasesProceso.ReadOnly = True
        dgParametros.ReadOnly = True
        dgNivelSaldo.ReadOnly = True
        ' Habilitar(False) disables TabControl1's controls and leaves the three grids read-only
        ' until Habilitar(True) is called.
        Habilitar(False)
    End Sub

    Private Sub GeneraTablaPlantillas()
        Dim dt As New DataTable


        'Cargamos el listado de Productos en grupo
        ConsultaSQL("SELECT Codigo AS NPlantilla,Nombre AS Plantilla FROM GruposProduccion ORDER BY Codigo", dt, -1)
        ' With column generation off before the source is set, the DataTable adds no columns of
        ' its own, so only the columns already defined on Tabla are shown.
        Tabla.AutoGenerateColumns = False
        Tabla.DataSource = dt

    End Sub

    Private Sub Habilitar(ByVal activo As Boolean)
        ' The ReadOnly flags are the inverse of the enabled state, so enabling the form makes the
        ' grids editable and disabling it locks them again.
        HabilitarControlesForm(TabControl1, activo)
        dgParametros.ReadOnly = Not activo
        dgFasesProceso.ReadOnly = Not activo
        dgNivelSaldo.ReadOnly = Not activo
    End Sub

    Private Sub CargarDatosPlantilla(ByVal NPlantilla As Integer)
        Dim dt As New DataTable

        ' Fields are read only from the first returned row; if no template has this code, the text
        ' boxes and check box keep whatever they showed before.
        ConsultaSQL("SELECT * FROM GruposProduccion WHERE Codigo='" & NPlantilla & "'", dt, -1)

        If dt.Rows.Count > 0 Then
            txtCodigo.Text = ExtraeCampo(dt.Rows(0)("Codigo"), "", "dd/MM/yy")
            txtNombre.Text = ExtraeCampo(dt.Rows(0)("Nombre"), "", "dd/MM/yy")
            txtObservaciones.Text = ExtraeCampo(dt.Rows(0)("Observaciones"), "", "dd/MM/yy")

            ' The fallback passed for the check box is False rather than an empty string, so a
            ' null ConsumoAutomaticoMP leaves it unchecked.
            chConsumoAutomaticoMP.Checked = ExtraeCampo(dt.Rows(0)("ConsumoAutomaticoMP"), False, "dd/MM/yy")
        End If
    End Sub

    ''' <summary>
    ''' Each pass overwrites TipoProceso, so the type passed to CambioTipoProceso at the end is that of the
    ''' last phase in Indice order, or "INTERNO" when the template has no phases.
    ''' </summary>
    Private Sub CargarProcesos(ByVal NPlantilla As Integer)
        Dim ds As New DataSet
        Dim fila As DataRow
        Dim nfila As Integer
        Dim TipoProceso As String = "INTERNO"

        dgFasesProceso.Rows.Clear()

        ' The LEFT join keeps phases whose NProceso has no match in ProcesosProduccion; their
        ' Proceso and TipoProceso come back null and get the fallbacks below.
        ConsultaSQL("SELECT ProduccionProcesosGrupos.*,ProcesosProduccion.Nombre as Proceso, ProcesosProduccion.TipoProceso FROM ProduccionProcesosGrupos LEFT OUTER JOIN ProcesosProduccion ON ProduccionProcesosGrupos.NProceso = ProcesosProduccion.Codigo WHERE ProduccionProcesosGrupos.ngrupo='" & NPlantilla & "' ORDER BY Indice", ds)

        If ds.Tables(0).Rows.Count > 0 Then
            For Each fila In ds.Tables(0).Rows
                nfila = dgFasesProceso.Rows.Add
                dgFasesProceso.Item(cNProceso.Index, nfila).Value = ExtraeCampo(fila("NProceso"), 0, "dd/MM/yy")
                dgFasesProceso.Item(cProceso.Index, nfila).Value = ExtraeCampo(fila("Proceso"), "", "dd/MM/yy")

                ' Codes outside 0 to 2 match no case, so the row shows the label left from the
                ' previous row; for example rows with codes 1 then 5 both show "EXTERNO".
                Select Case ExtraeCampo(fila("TipoProceso"), 0, "dd/MM/yy")
                    Case 0
                        TipoProceso = "INTERNO"
                    Case 1
                        TipoProceso = "EXTERNO"
                    Case 2
                        TipoProceso = "REVISIÓN"
                End Select

                dgFasesProceso.Item(cTipoProceso.Index, nfila).Value = TipoProceso

                dgFasesProceso.Item(cCreacion.Index, nfila).Value = ExtraeCampo(fila("Creacion"), False, "dd/MM/yy")
                dgFasesProceso.Item(cValidacion.Index, nfila).Value = ExtraeCampo(fila("Validacion"), False, "dd/MM/yy")

                dgFasesProceso.Item(cEnvase1.Index, nfila).Value = ExtraeCampo(fila("Envase1"), False, "dd/MM/yy")
                dgFasesProceso.Item(cEnvase2.Index, nfila).Value = ExtraeCampo(fila("Envase2"), False, "dd/MM/yy")
                dgFasesProceso.Item(cEnvase3.Index, nfila).Value = ExtraeCampo(fila("Envase3"), False, "dd/MM/yy")

                dgFasesProceso.Item(cFinalizacion.Index, nfila).Value = ExtraeCampo(fila("Finalizacion"), False, "dd/MM/yy")

                ' Each packaging cell's Tag packs two fields into one string, the auto-creation
                ' flag and the quantity joined by a slash, such as "True/12".
                dgFasesProceso.Item(cEnvase1.Index, nfila).Tag = ExtraeCampo(fila("CreacionAutomaticaEnvase1"), False, "dd/MM/yy").ToString & "/" & ExtraeCampo(fila("CantidadAutomaticaEnvase1"), 0, "dd/MM/yy").ToString
                dgFasesProceso.Item(cEnvase2.Index, nfila).Tag = ExtraeCampo(fila("CreacionAutomaticaEnvase2"), False, "dd/MM/yy").ToString & "/" & ExtraeCampo(fila("CantidadAutomaticaEnvase2"), 0, "dd/MM/yy").ToString
                dgFasesProceso.Item(cEnvase3.Index, nfila).Tag = ExtraeCampo(fila("CreacionAutomaticaEnvase3"), False, "dd/MM/yy").ToString & "/" & ExtraeCampo(fila("CantidadAutomaticaEnvase3"), 0, "dd/MM/yy").ToString


                ' Headers are set on every pass, so the packaging names that remain are those of
                ' the last phase row.
                cEnvase1.HeaderText = "Envase 1: " & ExtraeCampo(fila("NomEnvase1"), "", "dd/MM/yy")
                cEnvase2.HeaderText = "Envase 2: " & ExtraeCampo(fila("NomEnvase2"), "", "dd/MM/yy")
                cEnvase3.HeaderText = "Envase 3: " & ExtraeCampo(fila("NomEnvase3"), "", "dd/MM/yy")


                ' The labelling flags are kept in cell Tags, not Values, so they are not shown in
                ' the grid.
                dgFasesProceso.Item(cEtiquetado.Index, nfila).Tag = ExtraeCampo(fila("EtiquetadoUnidad"), False, "dd/MM/yy")
                dgFasesProceso.Item(cModEnvase1.Index, nfila).Tag = ExtraeCampo(fila("EtiquetadoEnvase1"), False, "dd/MM/yy")
                dgFasesProceso.Item(cModEnvase2.Index, nfila).Tag = ExtraeCampo(fila("EtiquetadoEnvase2"), False, "dd/MM/yy")
                dgFasesProceso.Item(cModEnvase3.Index, nfila).Tag = ExtraeCampo(fila("EtiquetadoEnvase3"), False, "dd/MM/yy")

                dgFasesProceso.Item(cConexionMaquinas.Index, nfila).Value = ExtraeCampo(fila("ConexionMaquinas"), False, "dd/MM/yy")
                dgFasesProceso.Item(cEspecificarUnidadesMolde.Index, nfila).Value = ExtraeCampo(fila("EspecificarUnidadesMolde"), False, "dd/MM/yy")
                dgFasesProceso.Item(cOcultarNivelesSaldo.Index, nfila).Value = ExtraeCampo(fila("OcultarNivelesSaldo"), False, "dd/MM/yy")
                dgFasesProceso.Item(cEspecificarMotivoSaldo.Index, nfila).Value = ExtraeCampo(fila("EspecificarMotivoSaldo"), False, "dd/MM/yy")
            Next
        Else
            ' With no phases, the headers are reset so they do not keep the packaging names of a
            ' template loaded earlier.
            cEnvase1.HeaderText = "Envase 1: "
            cEnvase2.HeaderText = "Envase 2: "
            cEnvase3.HeaderText = "Envase 3: "
        End If

        CambioTipoProceso(TipoProceso)
    End Sub

    Private Sub CargarNiveles(ByVal NPlantilla As Integer)
        Dim ds As New DataSet
        Dim fila As DataRow

        dgNivelSaldo.Rows.Clear()

        ' Grid columns are filled in query order, level code then name; a level missing from
        ' NivelesSaldo gets an empty name.
        ConsultaSQL("SELECT ProduccionNivelesSaldo.NNivel ,NivelesSaldo.Nombre FROM ProduccionNivelesSaldo LEFT OUTER JOIN NivelesSaldo ON ProduccionNivelesSaldo.NNivel = NivelesSaldo.Codigo WHERE ProduccionNivelesSaldo.ngrupo='" & NPlantilla & "' ORDER BY Indice", ds)

        For Each fila In ds.Tables(0).Rows
            dgNivelSaldo.Rows.Add(ExtraeCampo(fila("NNivel"), 0, "dd/MM/yy"), ExtraeCampo(fila("Nombre"), "", "dd/MM/yy"))
        Next
    End Sub

    Private Sub CargarMaquinas(ByVal NPlantilla As Integer)
        Dim ds As New DataSet
        Dim fila As DataRow

        dgMaquinas.Rows.Clear()

        ' Although the joins are RIGHT OUTER, the WHERE on ProduccionMaquinas.ngrupo drops
        ' machines with no link row, so only machines tied to this template are listed.
        ConsultaSQL("SELECT Maquinas.Codigo, Maquinas.Nombre, ProcesosProduccion.Nombre AS Proceso  FROM  ProcesosProduccion RIGHT OUTER JOIN ProduccionMaquinas ON ProcesosProduccion.Codigo = ProduccionMaquinas.NProceso RIGHT OUTER JOIN  Maquinas ON ProduccionMaquinas.NMaquina = Maquinas.Codigo WHERE ProduccionMaquinas.ngrupo='" & NPlantilla & "' ORDER BY Maquinas.Codigo", ds)

        For Each fila In ds.Tables(0).Rows
            ' A machine whose NProceso matches no ProcesosProduccion row shows "<SIN DEFINIR>" as
            ' its process.
            dgMaquinas.Rows.Add(ExtraeCampo(fila("Codigo"), 0, "dd/MM/yy"), ExtraeCampo(fila("Nombre"), "", "dd/MM/yy"), ExtraeCampo(fila("Proceso"), "<SIN DEFINIR>", "dd/MM/yy"))
        Next
    End Sub

    Private Sub CargarTablaParametros(ByVal NPlantilla As Integer)
        Dim ds As New DataSet
        Dim fila As DataRow
        Dim NombreTipoDato As String
        Dim tipo As Object

        dgParametros.Rows.Clear()

        ' As with machines, the WHERE on ProduccionGrupos.ngrupo keeps only characteristics linked
        ' to this template, and an unmatched process comes back null.
        ConsultaSQL("SELECT CaracteristicasEspecialesProduccion.Codigo, CaracteristicasEspecialesProduccion.Nombre, CaracteristicasEspecialesProduccion.TipoDato, ProcesosProduccion.Nombre AS Proceso  FROM  ProcesosProduccion RIGHT OUTER JOIN ProduccionGrupos ON ProcesosProduccion.Codigo = ProduccionGrupos.NProceso RIGHT OUTER JOIN  CaracteristicasEspecialesProduccion ON ProduccionGrupos.NCaracteristica = CaracteristicasEspecialesProduccion.Codigo WHERE ProduccionGrupos.ngrupo='" & NPlantilla & "' ORDER BY Indice", ds)

        For Each fila In ds.Tables(0).Rows
            tipo = ExtraeCampo(fila("TipoDato"), 0, "dd/MM/yy")
            ' NombreTipoDato is declared outside the loop and never reset, so a TipoDato outside 0
            ' to 3 reuses the previous row's label, or Nothing on the first row.
            Select Case tipo
                Case 0
                    NombreTipoDato = "Alfanumérico"
                Case 1
                    NombreTipoDato = "Numérico"
                Case 2
                    NombreTipoDato = "Booleano (Sí/No)"
                Case 3
                    NombreTipoDato = "Lista Valores"
            End Select

            ' The values are passed in the grid's column order: code, data type label, name,
            ' process.
            dgParametros.Rows.Add(ExtraeCampo(fila("Codigo"), 0, "dd/MM/yy"), NombreTipoDato, ExtraeCampo(fila("Nombre"), "", "dd/MM/yy"), ExtraeCampo(fila("Proceso"), "<SIN DEFINIR>", "dd/MM/yy"))
        Next
    End Sub

End Class
