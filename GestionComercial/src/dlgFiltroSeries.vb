''' <summary>
''' Lets the user tick which document series to filter by. The caller sets one or more of the
''' Boolean flags and assigns dtSeries with the current selection before showing the form. On load,
''' the series of each enabled document type are merged into a private list, each once, pre-ticked
''' if already in dtSeries, and bound to the grid. On accept, dtSeries is emptied and refilled with
''' only the ticked series, so the caller reads the result from the same table it passed in.
''' </summary>
Public Class dlgFiltroSeries
    Public SeriesPedidosSalida As Boolean = False
    Public SeriesAlbaranesSalida As Boolean = False
    Public SeriesFacturasSalida As Boolean = False
    Public SeriesPedidosEntrada As Boolean = False
    Public SeriesAlbaranesEntrada As Boolean = False
    Public SeriesFacturasEntrada As Boolean = False

    ''' <summary>
    ''' Shared with the caller as both input (what starts ticked) and output (what was accepted);
    ''' must be set before Load, because the load and accept handlers both use it.
    ''' </summary>
    Public dtSeries As dsAplicacion.SeriesDataTable
    Private dtSeriesLista As New dsAplicacion.SeriesDataTable

    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        ' Clearing first makes unticked series drop out; if nothing is ticked, dtSeries ends up
        ' empty.
        dtSeries.Rows.Clear()
        For Each FilaSeleccionada As dsAplicacion.SeriesRow In dtSeriesLista
            If FilaSeleccionada.Seleccionado = True Then
                dtSeries.AddSeriesRow(True, FilaSeleccionada.Serie)
            End If
        Next
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub dlgFiltroSeries_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If SeriesPedidosSalida = True Then
            Dim dtSeriesTabla As DataTable = clsPedidoSalida.CargarTablaSeries()
            AñadirSeriestabla(dtSeriesTabla, dtSeriesLista)
        End If

        If SeriesAlbaranesSalida = True Then
            Dim dtSeriesTabla As DataTable = clsAlbaranSalida.CargarTablaSeries()
            AñadirSeriestabla(dtSeriesTabla, dtSeriesLista)
        End If

        If SeriesFacturasSalida = True Then
            Dim dtSeriesTabla As DataTable = clsFacturaSalida.CargarTablaSeries("")
            AñadirSeriestabla(dtSeriesTabla, dtSeriesLista)
        End If

        If SeriesPedidosEntrada = True Then
            Dim dtSeriesTabla As DataTable = clsPedidoEntrada.CargarTablaSeries()
            AñadirSeriestabla(dtSeriesTabla, dtSeriesLista)
        End If

        If SeriesAlbaranesEntrada = True Then
            Dim dtSeriesTabla As DataTable = clsAlbaranEntrada.CargarTablaSeries()
            AñadirSeriestabla(dtSeriesTabla, dtSeriesLista)
        End If

        If SeriesFacturasEntrada = True Then
            Dim dtSeriesTabla As DataTable = clsFacturaEntrada.CargarTablaSeries()
            AñadirSeriestabla(dtSeriesTabla, dtSeriesLista)
        End If

        ' Keeps only the grid columns defined in the designer instead of one per table column.
        Me.dgElementos.AutoGenerateColumns = False
        Me.dgElementos.DataSource = dtSeriesLista
    End Sub

    Private Sub AñadirSeriestabla(ByVal dtOrigen As DataTable, ByVal dtDestino As dsAplicacion.SeriesDataTable)
        Dim dtDestinoTabla As New DataView(dtDestino)
        Dim dtOrigenTabla As New DataView(dtSeries)

        For Each FilaOrigen As DataRow In dtOrigen.Rows
            ' Quotes are doubled so a series value containing an apostrophe still forms a valid
            ' RowFilter expression.
            dtDestinoTabla.RowFilter = "Serie='" & Replace(FilaOrigen(0).ToString(), "'", "''") & "'"
            dtOrigenTabla.RowFilter = "Serie='" & Replace(FilaOrigen(0).ToString(), "'", "''") & "'"
            ' A series already listed from an earlier document type is skipped, so enabling
            ' several types never duplicates a row.
            If dtDestinoTabla.Count <= 0 Then
                If dtOrigenTabla.Count > 0 Then
                    dtDestino.AddSeriesRow(True, FilaOrigen(0))
                Else
                    dtDestino.AddSeriesRow(False, FilaOrigen(0))
                End If
            End If
        Next
    End Sub
End Class
