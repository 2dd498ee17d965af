' Keeps the order-preparation tables in step with one another, converts preparation states to and
' from their display names, and prints a preparation. The instance methods read and rewrite shared
' class-level tables: the per-location view (dtVistaDetallePreparacionUbicaciones), the package
' detail, the preparation detail and the to-prepare and prepared location tables. Confirmed
' quantities are first spread from packages onto view rows. The location tables and the
' per-concept prepared totals are then rebuilt from the view. The shared Imprimir method loads a
' preparation by number, bundles its tables into a DataSet, negates quantities for returns printed
' from the warehouse, and sends the result to a report chosen by print type.
Imports System.Drawing.Printing
Partial Public Class clsPreparacionPedidos

#Region "Enumeraciones"


#End Region

#Region "Constantes"

#End Region

#Region "Estructuras"

#End Region

#Region "Variables"
#End Region

#Region "Propiedades"

#End Region

#Region "Constructor"

#End Region

#Region "Propiedades publicas"

#End Region

#Region "Métodos públicos"

    ''' <summary>
    ''' Rebuilds CantidadConfirmadaUbicacion by pouring each package quantity into the matching view
    ''' rows in view order, filling each row up to its CantidadPreparadaUbicacion before moving on.
    ''' For example, a package of 5 over rows with 3 and 4 still free gives 3 to the first row and 2
    ''' to the second. If the matching rows cannot take the whole quantity, the rest is not placed
    ''' anywhere.
    ''' </summary>
    Public Sub ActualizarCantidadConfirmadaBultosVista()
        For Each dRowVista As dsAplicacion.VistaDetallePreparacionPedidosUbicRow In dtVistaDetallePreparacionUbicaciones
            ' Zeroing first makes repeated calls give the same result instead of adding to earlier
            ' confirmations.
            dRowVista.CantidadConfirmadaUbicacion = 0
        Next
        Dim dtVistaAUX As DataView = New DataView(dtVistaDetallePreparacionUbicaciones)
        Dim CantidadBultosConfirmar, CantidadRestanteBulto As Decimal
        For Each dRowDetalleBultos As dsAplicacion.DetalleBultosPreparacionRow In dtDetalleBultos.Rows
            CantidadBultosConfirmar = dRowDetalleBultos.Cantidad
            ' Rows are matched by customer when delivery notes are grouped by customer, otherwise
            ' by order, and always by article, size, colour and measure.
            dtVistaAUX.RowFilter = IIf(TipoAlbaranado = TiposAlbaranado.Cliente, "NCliente='" & dRowDetalleBultos.NCliente & "'", "NPedido='" & dRowDetalleBultos.NPedido & "'") & " AND NArticulo='" & dRowDetalleBultos.NArticulo & "' AND Talla='" & dRowDetalleBultos.Talla & "' AND Color='" & dRowDetalleBultos.Color & "' AND NMedida='" & dRowDetalleBultos.NMedida & "'"
            If dtVistaAUX.Count > 0 Then
                For Each drowvAux As DataRowView In dtVistaAUX
                    CantidadRestanteBulto = drowvAux("CantidadPreparadaUbicacion") - drowvAux("CantidadConfirmadaUbicacion")
                    ' When the row's free amount covers what is still pending, everything is
                    ' placed. Otherwise the row is filled to its preparada amount and the rest
                    ' carries on to the next row.
                    If CantidadRestanteBulto >= CantidadBultosConfirmar And CantidadBultosConfirmar <> 0 Then
                        drowvAux("CantidadConfirmadaUbicacion") += CantidadBultosConfirmar
                        CantidadBultosConfirmar = 0
                    ElseIf CantidadBultosConfirmar <> 0 And CantidadRestanteBulto <> 0 Then
                        drowvAux("CantidadConfirmadaUbicacion") += CantidadRestanteBulto
                        CantidadBultosConfirmar = CantidadBultosConfirmar - CantidadRestanteBulto
                    End If
                Next
            End If
        Next

    End Sub

    ''' <summary>
    ''' Replaces both location tables with new instances. A view row is copied only when its
    ''' warehouse is non-empty and its aisle, row and height are positive. The test uses the
    ''' concept-level quantity, but the copied row takes the per-location quantity.
    ''' </summary>
    Public Sub ActualizarTablasDetalleDesdeTablaVista()
        Dim dtvAUX As DataView = New DataView(dtVistaDetallePreparacionUbicaciones)
        dtDetalleUbicacionesPreparado = New dsAplicacion.DetalleUbicacionesPreparadoDataTable
        dtDetalleUbicacionesPreparar = New dsAplicacion.DetalleUbicacionesDataTable
        For Each drowVistaUbicaciones As dsAplicacion.VistaDetallePreparacionPedidosUbicRow In dtVistaDetallePreparacionUbicaciones.Rows
            If drowVistaUbicaciones.CantidadPreparada <> 0 And drowVistaUbicaciones.NAlmacen <> "" And drowVistaUbicaciones.NPasillo > 0 And drowVistaUbicaciones.Hilera > 0 And drowVistaUbicaciones.Altura > 0 Then
                dtDetalleUbicacionesPreparado.AddDetalleUbicacionesPreparadoRow(drowVistaUbicaciones.NConcepto, drowVistaUbicaciones.Indice, drowVistaUbicaciones.NAlmacen, drowVistaUbicaciones.NombreAlmacen, drowVistaUbicaciones.NPasillo, drowVistaUbicaciones.Hilera, drowVistaUbicaciones.Altura, drowVistaUbicaciones.CantidadPreparadaUbicacion, drowVistaUbicaciones.Bloqueo, "")
            End If
            If drowVistaUbicaciones.CantidadPreparar <> 0 And drowVistaUbicaciones.NAlmacen <> "" And drowVistaUbicaciones.NPasillo > 0 And drowVistaUbicaciones.Hilera > 0 And drowVistaUbicaciones.Altura > 0 Then
                dtDetalleUbicacionesPreparar.AddDetalleUbicacionesRow(drowVistaUbicaciones.NConcepto, drowVistaUbicaciones.Indice, drowVistaUbicaciones.NAlmacen, drowVistaUbicaciones.NombreAlmacen, drowVistaUbicaciones.NPasillo, drowVistaUbicaciones.Hilera, drowVistaUbicaciones.Altura, drowVistaUbicaciones.CantidadPrepararUbicacion, drowVistaUbicaciones.Bloqueo)
            End If
        Next
        ' Each detail row's CantidadPreparada becomes the sum of CantidadPreparadaUbicacion over
        ' the view rows with the same NConcepto. It is 0 when no view row matches.
        For Each drowDetallePreparacion As dsAplicacion.DetallePreparacionPedidosRow In dtDetallePreparacion
            dtvAUX.RowFilter = "NConcepto='" & drowDetallePreparacion.NConcepto & "'"
            If dtvAUX.Count > 0 Then
                drowDetallePreparacion.CantidadPreparada = ModuloComun.ExtraeCampo(dtvAUX.ToTable().Compute("SUM(CantidadPreparadaUbicacion)", ""), 0, "dd/MM/yy")
            Else
                drowDetallePreparacion.CantidadPreparada = 0
            End If
        Next

    End Sub

    ''' <summary>
    ''' Only concepts that have rows to prepare and no prepared row yet get new locations. Concepts
    ''' that are already partly prepared keep their existing to-prepare rows.
    ''' </summary>
    Public Sub ActualizarUbicacionesPrepararPendientes()
        Dim dtvPreparar As DataView = New DataView(dtDetalleUbicacionesPreparar)
        Dim dtvPreparado As DataView = New DataView(dtDetalleUbicacionesPreparado)
        Dim indice As Integer
        Dim arrUbicacionesAPreparar() As clsAlbaranSalida.strUbicacionStock
        For Each drowDetallePreparacion As dsAplicacion.DetallePreparacionPedidosRow In dtDetallePreparacion.Rows
            dtvPreparar.RowFilter = "NConcepto='" & drowDetallePreparacion.NConcepto.ToString & "'"
            dtvPreparado.RowFilter = "NConcepto='" & drowDetallePreparacion.NConcepto.ToString & "'"
            'Si existe en la tabla detalleubicacionespreparados me tendrá que aparecer en SQLNet cuando Grabo el TPV
            'en Preparaciones de pedidos no me tiene que aparecer. Por lo tanto es ahí donde lo controlo
            If dtvPreparar.Count > 0 And dtvPreparado.Count <= 0 Then
                ' Fills arrUbicacionesAPreparar with the locations to prepare from. When Nothing
                ' comes back, the concept's current rows are left as they are.
                ComprobarUbicacionesFilaDetallePreparacion(drowDetallePreparacion, arrUbicacionesAPreparar, TiposCantidad.Preparar)
                If arrUbicacionesAPreparar IsNot Nothing Then
                    ' Deleting index 0 repeatedly works because each deleted row leaves the
                    ' filtered view, so the loop ends once the concept has no current rows.
                    While dtvPreparar.Count > 0
                        dtvPreparar.Delete(0)
                    End While
                    ' Commits the deletions so that deleted rows do not stay in the table in the
                    ' Deleted state next to the new rows.
                    dtDetalleUbicacionesPreparar.AcceptChanges()
                    ' New rows get indexes 0 to n-1 in the order the array returns them.
                    For indice = 0 To arrUbicacionesAPreparar.GetLength(0) - 1
                        dtDetalleUbicacionesPreparar.AddDetalleUbicacionesRow(drowDetallePreparacion.NConcepto, indice, arrUbicacionesAPreparar(indice).NAlmacen, arrUbicacionesAPreparar(indice).NomAlmacen, arrUbicacionesAPreparar(indice).Pasillo, arrUbicacionesAPreparar(indice).Hilera, arrUbicacionesAPreparar(indice).Altura, arrUbicacionesAPreparar(indice).Cantidad, arrUbicacionesAPreparar(indice).Bloqueo)
                    Next
                End If
            End If
        Next
    End Sub


    ''' <summary>
    ''' The match ignores case. Any other text, including an empty string, gives Pendiente, and
    ''' Nothing throws on ToUpper.
    ''' </summary>
    Public Shared Function NumeroEstado(ByVal NombreEstado As String) As EstadosPreparacion
        Dim Estado As String = NombreEstado.ToUpper
        If Estado = "EN CURSO" Then
            Return EstadosPreparacion.EnCurso
        ElseIf Estado = "PREPARADO" Then
            Return EstadosPreparacion.Preparado
        ElseIf Estado = "FINALIZADO" Then
            Return EstadosPreparacion.Finalizado
        Else
            Return EstadosPreparacion.Pendiente
        End If
    End Function

    ''' <summary>
    ''' Inverse of NumeroEstado for the four states, so converting a state to its name and back
    ''' returns the same state.
    ''' </summary>
    Public Shared Function NombreEstado(ByVal NumeroEstado As EstadosPreparacion) As String
        Select Case NumeroEstado
            Case EstadosPreparacion.EnCurso
                Return "EN CURSO"
            Case EstadosPreparacion.Preparado
                Return "PREPARADO"
            Case EstadosPreparacion.Finalizado
                Return "FINALIZADO"
            Case Else
                Return "PENDIENTE"
        End Select
    End Function

    ''' <summary>
    ''' Función que devolverá una tabla  para poder rellenar el combobox
    ''' </summary>
    ''' <returns>Tabla para poder asignar a cbo</returns>
    Public Shared Function CargarTablaEstadosPreparacion() As DataTable
        Dim dt As DataTable = New DataTable()
        dt.Columns.Add("Estado", "".GetType())
        Dim Estado As EstadosPreparacion
        ' GetValues returns the members sorted by value, so the rows follow that order. Each
        ' member other than the three named ones adds a "PENDIENTE" row.
        Dim Estados As Array = System.Enum.GetValues(Estado.GetType)
        For indice As Integer = 0 To Estados.GetLength(0) - 1
            If Estados(indice) = EstadosPreparacion.EnCurso Then
                dt.Rows.Add("EN CURSO")
            ElseIf Estados(indice) = EstadosPreparacion.Preparado Then
                dt.Rows.Add("PREPARADO")
            ElseIf Estados(indice) = EstadosPreparacion.Finalizado Then
                dt.Rows.Add("FINALIZADO")
            Else
                dt.Rows.Add("PENDIENTE")
            End If
        Next
        Return dt

    End Function

    Public Shared Sub Imprimir(ByVal NPreparacionImprimir As String, ByVal OrigenImpresion As OrigenesImpresion, ByVal TipoImpresion As TiposImpresion, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False)
        ' The constructor loads the preparation with this number, and every table used below comes
        ' from that object.
        Dim PreparacionPedidos As clsPreparacionPedidos = New clsPreparacionPedidos(NPreparacionImprimir)
        Dim dtsTablas As DataSet = New DataSet
        Dim dtPreparacionPedidos As dsAplicacion.PreparacionPedidosDataTable = New dsAplicacion.PreparacionPedidosDataTable
        ' The second column holds the preparation number wrapped in asterisks, and the state is
        ' stored by name rather than by number.
        dtPreparacionPedidos.AddPreparacionPedidosRow(PreparacionPedidos.NPreparacion, "*" & PreparacionPedidos.NPreparacion & "*", PreparacionPedidos.Fecha, PreparacionPedidos.Descripcion, NombreEstado(PreparacionPedidos.Estado), PreparacionPedidos.Observaciones)
        dtsTablas.Tables.Add(dtPreparacionPedidos)
        ' These are the loaded object's own table instances, so the sign change below reaches the
        ' report. A table that already belongs to another DataSet cannot be added again.
        dtsTablas.Tables.Add(PreparacionPedidos.dtDetallePreparacion)
        dtsTablas.Tables.Add(PreparacionPedidos.dtVistaDetallePreparacionUbicaciones)
        dtsTablas.Tables.Add(PreparacionPedidos.dtDetalleBultos)

        'Si se pulsa desde la pantalla de pedidos enviados a recepción o desde albaranes de devolución se pasará la cantidad a enviar en negativo
        If OrigenImpresion = OrigenesImpresion.Almacen And PreparacionPedidos.Devolucion Then
            For Each dRowDetallePreparacion As dsAplicacion.DetallePreparacionPedidosRow In PreparacionPedidos.dtDetallePreparacion
                dRowDetallePreparacion.CantidadPreparar *= -1
                dRowDetallePreparacion.CantidadPreparada *= -1
            Next
            For Each dRowUbicaciones As dsAplicacion.DetalleUbicacionesRow In PreparacionPedidos.dtDetalleUbicacionesPreparar
                dRowUbicaciones.Cantidad *= -1
            Next
            For Each dRowUbicacionesP As dsAplicacion.DetalleUbicacionesPreparadoRow In PreparacionPedidos.dtDetalleUbicacionesPreparado
                dRowUbicacionesP.Cantidad *= -1
            Next
            For Each dVistaUbicaciones As dsAplicacion.VistaDetallePreparacionPedidosUbicRow In PreparacionPedidos.dtVistaDetallePreparacionUbicaciones
                dVistaUbicaciones.CantidadPreparar *= -1
                dVistaUbicaciones.CantidadPreparada *= -1
                dVistaUbicaciones.CantidadPrepararUbicacion *= -1
                dVistaUbicaciones.CantidadPreparadaUbicacion *= -1
                dVistaUbicaciones.CantidadConfirmadaUbicacion *= -1
            Next
        End If


        ' Declared as Object, so SetDataSource, PrintOptions and PrintToPrinter are bound at run
        ' time. Every report class chosen below must expose them.
        Dim rpt As Object
        Select Case TipoImpresion
            ' The report class depends on both the print type and moduloSinTallaColor. Any print
            ' type not listed falls to the plain preparation report.
            Case TiposImpresion.CantidadPrepararPorUbicacionesAgrupadaPorPedido
                If moduloSinTallaColor Then
                    rpt = New rptPreparacionPedidosUbicacionesPorPedidoSinTallaColor
                Else
                    rpt = New rptPreparacionPedidosUbicacionesPorPedido
                End If
            Case TiposImpresion.CantidadPrepararPorUbicaciones
                If moduloSinTallaColor Then
                    rpt = New rptPreparacionPedidosUbicacionesSinTallaColor
                Else
                    rpt = New rptPreparacionPedidosUbicaciones
                End If
            Case Else
                If moduloSinTallaColor Then
                    rpt = New rptPreparacionPedidosSinTallaColor
                Else
                    rpt = New rptPreparacionPedidos
                End If
        End Select

        rpt.SetDataSource(dtsTablas)
        ' Preview takes priority over asking for a printer. With neither option, one uncollated
        ' copy goes to the report's default printer.
        If Previsualizar Then
            Dim dlg As dlgImprimir = New dlgImprimir
            dlg.Impresora.ReportSource = rpt
            dlg.Impresora.Refresh()
            dlg.ShowDialog()
            dlg.Dispose()
        ElseIf SolicitarImpresora Then
            Dim dlg As PrintDialog = New PrintDialog
            dlg.PrinterSettings = New System.Drawing.Printing.PrinterSettings
            ' Cancelling the dialog prints nothing. On OK, the chosen printer, copies, collation
            ' and page range are passed to the report.
            If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                rpt.PrintOptions.PrinterName = dlg.PrinterSettings.PrinterName
                rpt.PrintToPrinter(dlg.PrinterSettings.Copies, dlg.PrinterSettings.Collate, dlg.PrinterSettings.FromPage, dlg.PrinterSettings.ToPage)
            End If
            dlg.Dispose()
        Else
            rpt.PrintToPrinter(1, False, 0, 0)
        End If
        ' Close and Dispose run after every branch, including a cancelled printer dialog.
        rpt.Close()
        rpt.Dispose()

    End Sub

#End Region

#Region "Propiedades privadas"

#End Region

#Region "Métodos privados"

#End Region

End Class
