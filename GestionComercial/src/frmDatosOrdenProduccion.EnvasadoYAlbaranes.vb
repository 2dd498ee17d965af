' Runs the container, label and delivery-note actions of the production order form, working from
' the form's shared NOrden, NLinea and IDProceso values. Each action opens a modal dialog filled
' with those values and acts only when the dialog reports success, by calling shared methods of
' clsOrdenProduccion, clsAlbaranSalidaP or clsAlbaranEntrada. Afterwards it reloads the affected
' grids and counters through ActualizarEnvases, ActualizarUnidades and the CargarAlbaranes
' methods. Quantities for new notes come from the cells selected in dgResumen: an outgoing note
' takes units left at the previous process that have not yet been sent, and an incoming note takes
' units sent that have not yet come back.
#Region "Imports"

Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

#End Region

Partial Public Class frmDatosOrdenProduccion
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"

#End Region

#Region "Funciones Privadas"

    ''' <summary>
    ''' Moves quantities from one container to another for container type 1, 2 or 3. The three Case
    ''' branches differ only in which EtiquetadoEnvase flag they check and which labeller they print
    ''' on. A type outside 1 to 3 changes nothing, but ActualizarEnvases is still called.
    ''' </summary>
    Private Sub CambioEnvase(ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal TipoEnvase As Integer)

        Dim frmModal As New dlgCambioEnvase
        Dim drEnvase As DataRow
        ' Starts as False, so labels print only when the type's labelling flag is on and the user
        ' answers Yes. The question is asked once, before the loop, not once per row.
        Dim Imprimir As Boolean

        frmModal.Owner = Me
        frmModal.NOrden = NOrden
        frmModal.IDLinea = IDLinea
        frmModal.TipoEnvase = TipoEnvase
        frmModal.NombreEnvase1 = NombreEnvase1
        frmModal.NombreEnvase2 = NombreEnvase2
        frmModal.NombreEnvase3 = NombreEnvase3

        frmModal.ValidacionOficina = True
        frmModal.ShowDialog()

        ' If the dialog is cancelled, no change is made and the grids are not refreshed.
        If frmModal.ok = True Then

            Select Case TipoEnvase
                Case 1
                    If EtiquetadoEnvase1 Then
                        If MsgBox("¿Desea imprimir las etiquetas de los envases afectados por el cambio?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                            Imprimir = True
                        End If
                    End If
                    For Each drEnvase In frmModal.dtEnvases.Rows
                        ' Rows whose converted quantity is not above zero are skipped, so only
                        ' rows the user filled with a positive amount are moved. The raw Cantidad
                        ' value is what gets passed on.
                        If TextoNumerico(ExtraeCampo(drEnvase("Cantidad")), "0") > 0 Then
                            ' Every row uses the same origin and destination chosen in the dialog,
                            ' and its own NNivel.
                            clsOrdenProduccion.CambiarEnvase(NOrden, IDLinea, drEnvase("Cantidad"), TipoEnvase, frmModal.NEnvaseOrigen, frmModal.NEnvaseDestino, drEnvase("NNivel"))
                            ' The label is printed right after each row's change, using that row's
                            ' NEnvase.
                            If Imprimir Then clsOrdenProduccion.ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, TipoEnvase, drEnvase("NEnvase"), TerminalProduccion.EtiquetadoraEnvasado1)
                        End If
                    Next

                Case 2
                    If EtiquetadoEnvase2 Then
                        If MsgBox("¿Desea imprimir las etiquetas de los envases afectados por el cambio?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                            Imprimir = True
                        End If
                    End If
                    For Each drEnvase In frmModal.dtEnvases.Rows
                        If TextoNumerico(ExtraeCampo(drEnvase("Cantidad")), "0") > 0 Then
                            clsOrdenProduccion.CambiarEnvase(NOrden, IDLinea, drEnvase("Cantidad"), TipoEnvase, frmModal.NEnvaseOrigen, frmModal.NEnvaseDestino, drEnvase("NNivel"))
                            If Imprimir Then clsOrdenProduccion.ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, TipoEnvase, drEnvase("NEnvase"), TerminalProduccion.EtiquetadoraEnvasado2)
                        End If
                    Next

                Case 3
                    If EtiquetadoEnvase3 Then
                        If MsgBox("¿Desea imprimir las etiquetas de los envases afectados por el cambio?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                            Imprimir = True
                        End If
                    End If
                    For Each drEnvase In frmModal.dtEnvases.Rows
                        If TextoNumerico(ExtraeCampo(drEnvase("Cantidad")), "0") > 0 Then
                            clsOrdenProduccion.CambiarEnvase(NOrden, IDLinea, drEnvase("Cantidad"), TipoEnvase, frmModal.NEnvaseOrigen, frmModal.NEnvaseDestino, drEnvase("NNivel"))
                            If Imprimir Then clsOrdenProduccion.ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, TipoEnvase, drEnvase("NEnvase"), TerminalProduccion.EtiquetadoraEnvasado3)
                        End If
                    Next

            End Select

            ' Runs once, after every row has been processed.
            ActualizarEnvases()

        End If

    End Sub

    ''' <summary>
    ''' Prints a label for the single container picked in dlgSeleccionEnvase. The container type
    ''' decides which terminal labeller is used.
    ''' </summary>
    Private Sub ImprimirEtiquetaEnvase(ByVal IDLinea As Integer, ByVal NProceso As Integer, ByVal TipoEnvase As Integer)

        Dim frmModal As New dlgSeleccionEnvase

        frmModal.Owner = Me
        frmModal.NOrden = NOrden
        frmModal.IDLinea = IDLinea
        frmModal.TipoEnvase = TipoEnvase
        frmModal.ValidacionOficina = True

        frmModal.ShowDialog()

        If frmModal.ok = True Then

            Dim Etiquetadora As String

            Select Case TipoEnvase
                Case 1
                    Etiquetadora = TerminalProduccion.EtiquetadoraEnvasado1
                Case 2
                    Etiquetadora = TerminalProduccion.EtiquetadoraEnvasado2
                Case 3
                    Etiquetadora = TerminalProduccion.EtiquetadoraEnvasado3
            End Select

            clsOrdenProduccion.ImprimirEtiquetaEnvase(NOrden, IDLinea, NProceso, TipoEnvase, frmModal.NEnvase, Etiquetadora)

        End If

    End Sub

    ''' <summary>
    ''' Prints unit labels for each row the user built in dlgImpresionUnidades. Each row supplies
    ''' its NNivelSaldo and Cantidad, and everything goes to the units labeller.
    ''' </summary>
    Private Sub ImprimirUnidades(ByVal IDLinea As Integer, ByVal NProceso As Integer)

        Dim DrUnidades As DataRow
        Dim frmModal As New dlgImpresionUnidades

        frmModal.Owner = Me
        frmModal.NOrden = NOrden
        frmModal.IDLinea = IDLinea
        frmModal.NProceso = NProceso

        frmModal.ValidacionOficina = True
        frmModal.ShowDialog()

        If frmModal.ok = True Then

            Dim frmAviso As New dlgAvisoProduccion
            frmAviso.Owner = Me
            frmAviso.Mensaje = "IMPRIMIENDO..."
            frmAviso.ValidacionOficina = True
            ' The notice is shown non-modally, so the code keeps running while it is on screen.
            frmAviso.Show()
            frmAviso.BringToFront()
            ' Lets the notice paint before the print loop keeps the UI thread busy.
            Application.DoEvents()

            For Each DrUnidades In frmModal.dtUnidades.Rows
                clsOrdenProduccion.ImprimirEtiquetaUnidad(NOrden, IDLinea, NProceso, DrUnidades("NNivelSaldo"), DrUnidades("Cantidad"), TerminalProduccion.EtiquetadoraUnidades)
            Next

            frmAviso.Close()

        End If

    End Sub

    ''' <summary>
    ''' Fills dgResumenMP with the raw material consumption summary for the current order and line.
    ''' </summary>
    Private Sub CargarConsumosMP()

        'CARGAMOS LOS CONSUMOS DE MATERIA PRIMA
        ActualizarDatosTabla(clsOrdenProduccion.ObtenerResumenConsumoMateriaPrima(NOrden, NLinea), dgResumenMP)

    End Sub

    ''' <summary>
    ''' Deletes every selected outgoing note, after a confirmation, and then reloads the notes and
    ''' unit totals.
    ''' </summary>
    Private Sub EliminarAlbaranSalida()

        Dim drAlbaran As DataGridViewRow

        'Comprobamos que haya algún albarán seleccionado
        If dgAlbaranesSalida.SelectedRows.Count <= 0 Then Exit Sub

        If MsgBox("¿Desea eliminar los albaranes seleccionados?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

        For Each drAlbaran In dgAlbaranesSalida.SelectedRows
            ' Each note is deleted by the number held in the cNAlbaranSalida cell.
            clsAlbaranSalidaP.Eliminar(drAlbaran.Cells(cNAlbaranSalida.Name).Value)
        Next

        'Actualizamos la grid de albaranes
        CargarAlbaranesSalida()

        ' Unit totals depend on the units on outgoing notes, so they are recalculated after the
        ' deletion.
        ActualizarUnidades()

    End Sub

#End Region

#Region "DataGridView Consumos y Envasado"

    ''' <summary>
    ''' The container buttons all act on the form's current line and process and differ only in
    ''' container type.
    ''' </summary>
    Private Sub btnCambioEnvase3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEnvase3.Click

        CambioEnvase(NLinea, IDProceso, 3)

    End Sub

    Private Sub btnCambioEnvase2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEnvase2.Click

        CambioEnvase(NLinea, IDProceso, 2)

    End Sub

    Private Sub btnCambioEnvase1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCambioEnvase1.Click

        CambioEnvase(NLinea, IDProceso, 1)

    End Sub

    Private Sub btnImprimirEnvase1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirEnvase1.Click

        ImprimirEtiquetaEnvase(NLinea, IDProceso, 1)

    End Sub

    Private Sub btnImprimirEnvase2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirEnvase2.Click

        ImprimirEtiquetaEnvase(NLinea, IDProceso, 2)

    End Sub

    Private Sub btnImprimirEnvase3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirEnvase3.Click

        ImprimirEtiquetaEnvase(NLinea, IDProceso, 3)

    End Sub

    Private Sub btnImprimirUnidades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnImprimirUnidades.Click

        ImprimirUnidades(NLinea, IDProceso)

    End Sub

    ''' <summary>
    ''' Passes the three packaging flags, the container names and Finalizacion so the dialog shows
    ''' the same container setup as this form.
    ''' </summary>
    Private Sub btnDetalleUnidades_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetalleUnidades.Click

        Dim frmDetalle As New dlgDetalleUnidades

        frmDetalle.NOrden = NOrden
        frmDetalle.IDLinea = NLinea
        frmDetalle.NProceso = IDProceso

        frmDetalle.Envasado1 = Envasado1
        frmDetalle.Envasado2 = Envasado2
        frmDetalle.Envasado3 = Envasado3

        frmDetalle.NombreEnvase1 = NombreEnvase1
        frmDetalle.NombreEnvase2 = NombreEnvase2
        frmDetalle.NombreEnvase3 = NombreEnvase3

        frmDetalle.Finalizacion = Finalizacion

        frmDetalle.ShowDialog()

    End Sub

    Private Sub btnValidacion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnValidacion.Click

        ' Uses the same Validar call with two zero arguments as the automatic validation after an
        ' incoming note.
        Validar(NLinea, IDProceso, 0, 0)

    End Sub

    Private Sub btnConsumoMP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConsumoMP.Click

        ConsumoMP(NLinea)

    End Sub

#End Region

#Region "DataGridView Albaranes"

    ''' <summary>
    ''' Builds the lines for a new outgoing note from the cells selected in dgResumen. Each cell
    ''' adds at most one line, for the row's article.
    ''' </summary>
    Private Sub btnNuevoAlbaranSalida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevoAlbaranSalida.Click

        Dim frmDetalle As dlgDetalleAlbaranSalidaP
        Dim IDLinea As Integer
        Dim NProceso As Integer
        Dim IDArticulo As Integer
        Dim dtArticulosOrden As Data.DataTable
        Dim dtArticulosAlbaran As New dsAplicacion.DetalleEstadosArticulosAlbaranExternoDataTable
        Dim Color As String
        Dim Unidades As Integer
        'variables para obtener talla y la proveniencia de los articulos
        Dim Talla As String
        Dim ProcesoAnterior As Integer
        Dim Celda As DataGridViewCell

        For Each Celda In dgResumen.SelectedCells

            IDLinea = dgResumen(cIDLinea.Index, Celda.RowIndex).Value
            ' The column Tag holds text of the form "process/..."; the part before the first slash
            ' is the process number.
            NProceso = CInt(dgResumen.Columns(Celda.ColumnIndex).Tag.ToString.Split("/")(0))
            ' An empty Tag on the column to the left means the selected column is the first
            ' process, so the previous process is taken as 0.
            If CStr(dgResumen.Columns(Celda.ColumnIndex - 1).Tag) = "" Then
                ProcesoAnterior = 0
            Else
                ProcesoAnterior = CInt(dgResumen.Columns(Celda.ColumnIndex - 1).Tag.ToString.Split("/")(0))
            End If

            IDArticulo = dgResumen(cNArticulo.Index, Celda.RowIndex).Value

            ' Size and colour are read from the first row returned for the line.
            dtArticulosOrden = Orden.ObtenerDatosLineaArticulo(IDLinea)

            'Obtenemos la talla y la proveniencia de los articulos

            Talla = dtArticulosOrden.Rows(0)("Talla")
            Color = dtArticulosOrden.Rows(0)("Color")
            ' Units still available are the units at the previous process with non-zero
            ' NivelSaldo, minus the units already on outgoing notes for this process. For example,
            ' 100 available minus 40 already sent gives 60.
            Unidades = clsOrdenProduccion.ObtenerResumenUnidades(Me.NOrden, IDLinea, ProcesoAnterior, " AND t1.NivelSaldo<>0") - clsOrdenProduccion.ObtenerUnidadesAlbaranSalida(Me.NOrden, IDLinea, NProceso)

            ' Cells with nothing left to send add no line, so the dialog can open with an empty
            ' table.
            If Unidades > 0 Then dtArticulosAlbaran.AddDetalleEstadosArticulosAlbaranExternoRow(IDArticulo, Talla, Color, Unidades)

        Next

        'lanzamos el frmuario de albaranes
        frmDetalle = New dlgDetalleAlbaranSalidaP
        frmDetalle.Text = "Nuevo Alb. Sal. Prov."
        frmDetalle.NOrden = NOrden
        ' The dialog receives the form's IDProceso, not the per-cell NProceso used for the
        ' quantities.
        frmDetalle.NProceso = IDProceso
        frmDetalle.dtArticulosOrden = dtArticulosAlbaran
        frmDetalle.NProveedor = NProveedor
        frmDetalle.ShowDialog()

        ' The refresh runs whether the note was saved or cancelled.
        ActualizarUnidades()

        CargarAlbaranesSalida()

    End Sub

    Private Sub btnVerAlbaranSalida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerAlbaranSalida.Click

        VerAlbaranSalida()

    End Sub

    Private Sub VerAlbaranSalida()

        Dim frmAlbaran As dlgDetalleAlbaranSalidaP

        If dgAlbaranesSalida.SelectedRows.Count <= 0 Then Exit Sub
        frmAlbaran = New dlgDetalleAlbaranSalidaP
        frmAlbaran.Text = "Alb. Sal. Prov. " + dgAlbaranesSalida.SelectedRows(0).Cells(cNAlbaranSalida.Name).Value
        frmAlbaran.NAlbaran = dgAlbaranesSalida.SelectedRows(0).Cells(cNAlbaranSalida.Name).Value
        frmAlbaran.ShowDialog()

    End Sub

    Private Sub btnEliminarAlbaranSalida_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarAlbaranSalida.Click

        EliminarAlbaranSalida()

    End Sub

    ''' <summary>
    ''' Builds a new incoming note the same way, but with the units sent out for the process minus
    ''' the units already received.
    ''' </summary>
    Private Sub btnNuevoAlbaranEntrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNuevoAlbaranEntrada.Click

        Dim frmDetalle As dlgDetalleAlbaranEntrada
        Dim IDLinea As Integer
        Dim NProceso As Integer
        Dim IDArticulo As Integer
        Dim dtArticulosOrden As Data.DataTable
        Dim dtArticulosAlbaran As New dsAplicacion.DetalleEstadosArticulosAlbaranExternoDataTable
        Dim Color As String
        Dim Unidades As Integer
        Dim Talla As String
        Dim Celda As DataGridViewCell

        For Each Celda In dgResumen.SelectedCells
            IDLinea = dgResumen(cIDLinea.Index, Celda.RowIndex).Value
            NProceso = CInt(dgResumen.Columns(Celda.ColumnIndex).Tag.ToString.Split("/")(0))
            IDArticulo = dgResumen(cNArticulo.Index, Celda.RowIndex).Value
            dtArticulosOrden = Orden.ObtenerDatosLineaArticulo(IDLinea)

            Talla = dtArticulosOrden.Rows(0)("Talla")
            Color = dtArticulosOrden.Rows(0)("Color")
            ' For example, 60 units on outgoing notes and 20 already received leave 40 for this
            ' note.
            Unidades = clsOrdenProduccion.ObtenerUnidadesAlbaranSalida(Me.NOrden, IDLinea, NProceso) - clsOrdenProduccion.ObtenerUnidadesAlbaranEntrada(Me.NOrden, IDLinea, NProceso)

            If Unidades > 0 Then dtArticulosAlbaran.AddDetalleEstadosArticulosAlbaranExternoRow(IDArticulo, Talla, Color, Unidades)
        Next

        'lanzamos el frmuario de albaranes
        frmDetalle = New dlgDetalleAlbaranEntrada
        frmDetalle.Text = "Nuevo Alb. Entrada"
        frmDetalle.NOrden = NOrden
        frmDetalle.NProceso = IDProceso
        frmDetalle.dtArticulosOrden = dtArticulosAlbaran
        frmDetalle.NProveedor = NProveedor
        frmDetalle.ShowDialog()

        ' If the dialog's table is Nothing after it closes, nothing is validated or reloaded.
        If Not frmDetalle.dtArticulosOrden Is Nothing Then
            'Validamos las líneas seleccionadas
            For Each Celda In dgResumen.SelectedCells
                IDLinea = dgResumen(cIDLinea.Index, Celda.RowIndex).Value
                NProceso = CInt(dgResumen.Columns(Celda.ColumnIndex).Tag.ToString.Split("/")(0))
                ' Only line and process pairs that still have units pending validation are
                ' validated.
                If clsOrdenProduccion.ObtenerUnidadesPendientesValidar(Me.NOrden, IDLinea, NProceso) > 0 Then Validar(IDLinea, NProceso, 0, 0)
            Next
            ActualizarUnidades()
            CargarAlbaranesEntrada()
        End If

    End Sub

    ''' <summary>
    ''' Reloads dgAlbaranesSalida with the outgoing notes of the current order and process.
    ''' </summary>
    Private Sub CargarAlbaranesSalida()

        'CARGAMOS LOS ALBARANES DE SALIDA
        Dim strFiltro As String = " AND NOrden='" & Replace(NOrden, "'", "''") & "' AND NProceso='" & IDProceso & "'"
        Dim TablaAlbaranesSalida As DataTable = clsAlbaranSalidaP.CargarTablaAlbaranes(strFiltro)
        ' With no row filter and no sort, and only current rows kept, ToTable returns a copy of
        ' the rows that are not deleted.
        Dim datTablaAlbaranesSalida As New DataView(TablaAlbaranesSalida, "", "", DataViewRowState.CurrentRows)
        Dim dttTablaAlbaranesSalida As DataTable = datTablaAlbaranesSalida.ToTable
        ' The column name ColorFila is passed to ActualizarDatosTabla along with the grid.
        ActualizarDatosTabla(dttTablaAlbaranesSalida, dgAlbaranesSalida, "ColorFila")

    End Sub

    ''' <summary>
    ''' Reloads dgAlbaranesEntrada with the incoming notes, using the same filter and copy steps as
    ''' the outgoing notes.
    ''' </summary>
    Private Sub CargarAlbaranesEntrada()

        'CARGAMOS LOS ALBARANES DE ENTRDA ASOCIADOS
        Dim strFiltro As String = " AND NOrden='" & Replace(NOrden, "'", "''") & "' AND NProceso='" & IDProceso & "'"

        Dim TablaAlbaranEntrada As DataTable = clsAlbaranEntrada.CargarTablaAlbaranes(strFiltro)
        Dim datTablaAlbaranEntrada As New DataView(TablaAlbaranEntrada, "", "", DataViewRowState.CurrentRows)
        Dim dttTablaAlbaranEntrada As DataTable = datTablaAlbaranEntrada.ToTable
        ActualizarDatosTabla(dttTablaAlbaranEntrada, dgAlbaranesEntrada, "ColorFila")

    End Sub

    Private Sub btnVerAlbaranEntrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVerAlbaranEntrada.Click

        VerAlbaranEntrada()

    End Sub

    ''' <summary>
    ''' Deletes the selected incoming notes after a confirmation, then reloads that grid and the
    ''' unit totals.
    ''' </summary>
    Private Sub btnEliminarAlbaranEntrada_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEliminarAlbaranEntrada.Click

        Dim drAlbaran As DataGridViewRow

        'Comprobamos que haya algún albarán seleccionado
        If dgAlbaranesEntrada.SelectedRows.Count <= 0 Then Exit Sub

        If MsgBox("¿Desea eliminar los albaranes seleccionados?", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNo) <> MsgBoxResult.Yes Then Exit Sub

        For Each drAlbaran In dgAlbaranesEntrada.SelectedRows
            clsAlbaranEntrada.Eliminar(drAlbaran.Cells(cNAlbaranEntrada.Name).Value)
        Next

        'Actualizamos la grid de albaranes
        CargarAlbaranesEntrada()

        ActualizarUnidades()

    End Sub

    ''' <summary>
    ''' Double-clicking opens the first selected note, the same as the View button.
    ''' </summary>
    Private Sub dgAlbaranesSalida_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgAlbaranesSalida.DoubleClick

        VerAlbaranSalida()

    End Sub

    Private Sub dgAlbaranesEntrada_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgAlbaranesEntrada.DoubleClick

        VerAlbaranEntrada()

    End Sub

    ''' <summary>
    ''' Opens only the first selected row's note. The same cell value is used for the window title
    ''' and the note number.
    ''' </summary>
    Private Sub VerAlbaranEntrada()

        Dim frmAlbaran As dlgDetalleAlbaranEntrada

        If dgAlbaranesEntrada.SelectedRows.Count <= 0 Then Exit Sub
        frmAlbaran = New dlgDetalleAlbaranEntrada
        frmAlbaran.Text = "Alb. Entrada " + dgAlbaranesEntrada.SelectedRows(0).Cells(cNAlbaranEntrada.Name).Value
        ' The dialog loads the note from NAlbaran, unlike a new note, which is given NOrden and an
        ' article table.
        frmAlbaran.NAlbaran = dgAlbaranesEntrada.SelectedRows(0).Cells(cNAlbaranEntrada.Name).Value
        frmAlbaran.ShowDialog()

    End Sub

#End Region

End Class
