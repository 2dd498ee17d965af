' Links a grid of composite articles with the grid of their base articles (dgArticulosBase),
' keeping the base rows' confirmed quantities in step with what the composite rows consume. For a
' composite row it reads the composite's components from compArticulo and multiplies each
' component quantity by the row's prepared quantity. That amount is then either added to or taken
' from the confirmed quantity of base rows that match on component, size, colour and measure.
' ObtenerCantidadPosible uses the same matching to work out how many composite units the still
' unconfirmed base quantities can cover. Two mapping routines copy a
' VistaDetallePreparacionArticulosCompuestosUbic row into either grid's columns and back. Filling
' a composite row confirms its components at once, so the base rows must already be in
' dgArticulosBase by then.
Imports GestionComercial.DSAplicacionTableAdapters

Partial Public Class frmIndicarArticulosPreparacionArticulosCompuestosSalidaTermAlm
    Inherits System.Windows.Forms.Form

#Region "Declaraciones"


#End Region

#Region "Al Cargar el Formulario"

#End Region

#Region "Declaraciones Private"

#End Region

#Region "Declaraciones Public"

#End Region

#Region "Métodos Private"

    ''' <summary>
    ''' Gives back to the base grid the component quantities that one composite row had confirmed,
    ''' by lowering the confirmed quantity of matching base rows. It is the reverse of
    ''' ConfirmarArticulosBase.
    ''' </summary>
    Private Sub DevolverArticulosBase(ByRef FilaGrid As DataGridViewRow)
        ' Only a positive prepared quantity has anything to give back, so the component query is
        ' skipped otherwise.
        If TextoNumerico(FilaGrid.Cells(cCantidadPreparada.Name).Value, "0", -1, False) > 0 Then
            Dim TableCA As New DataTable, CantidadTotal As Double, CantidadParcial As Double
            ' The article number is quoted into the SQL text, and its apostrophes are doubled so
            ' that a quote inside the number cannot end the string literal early.
            ConsultaSQL("Select nArticuloC,Color,Talla,Cantidad,NMedida from compArticulo where nArticulo='" & Replace(CStr(FilaGrid.Cells(cNArticulo.Name).Value), "'", "''") & "'", TableCA, -1)
            Dim RowCA As DataRow, IndiceRow As Integer
            For Each RowCA In TableCA.Rows
                'Obtenemos cantidad de articulo base que hay que devolver
                CantidadTotal = ExtraeCampo(RowCA.Item("Cantidad"), 0, "dd/MM/yy") * TextoNumerico(FilaGrid.Cells(cCantidadPreparada.Name).Value, "0", -1, False)
                ' The amount to return for this component is the units per composite times the
                ' composite units prepared. For example, 2 per unit with 3 prepared gives 6.
                CantidadParcial = ExtraeCampo(RowCA.Item("Cantidad"), 0, "dd/MM/yy") * TextoNumerico(FilaGrid.Cells(cCantidadPreparada.Name).Value, "0", -1, False)
                If CantidadParcial <> 0 Then
                    ' Walks the base rows from last to first, the reverse of the top-to-bottom
                    ' order in which ConfirmarArticulosBase fills them. Example: with 6 to return
                    ' and matching rows confirming 5 (upper) and 4 (lower), the lower row drops to
                    ' 0 and the upper row to 3.
                    For IndiceRow = dgArticulosBase.Rows.Count - 1 To 0 Step -1
                        If RowCA.Item("NArticuloC") = dgArticulosBase.Rows(IndiceRow).Cells(cNArticuloAB.Name).Value And RowCA.Item("Talla") = dgArticulosBase.Rows(IndiceRow).Cells(cTallaAB.Name).Value And RowCA.Item("Color") = dgArticulosBase.Rows(IndiceRow).Cells(cColorAB.Name).Value And RowCA.Item("NMedida") = dgArticulosBase.Rows(IndiceRow).Cells(cMedidaAB.Name).Value Then
                            ' Rows with nothing confirmed cannot give anything back and are passed
                            ' over.
                            If dgArticulosBase.Rows(IndiceRow).Cells(cCantidadConfirmadaAB.Name).Value <> 0 Then
                                ' A row whose whole confirmed quantity fits in the remaining
                                ' amount is emptied, and the rest goes on to earlier rows.
                                ' Otherwise only the remainder is taken off. Once the remainder is
                                ' 0, later matching rows are reduced by 0 and keep their value.
                                If CantidadParcial >= dgArticulosBase.Rows(IndiceRow).Cells(cCantidadConfirmadaAB.Name).Value Then
                                    CantidadParcial -= dgArticulosBase.Rows(IndiceRow).Cells(cCantidadConfirmadaAB.Name).Value
                                    dgArticulosBase.Rows(IndiceRow).Cells(cCantidadConfirmadaAB.Name).Value = 0
                                Else
                                    dgArticulosBase.Rows(IndiceRow).Cells(cCantidadConfirmadaAB.Name).Value -= CantidadParcial
                                    CantidadParcial = 0
                                End If
                            End If
                        End If
                    Next
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Spreads the component quantities that one composite row uses over the matching base rows,
    ''' raising their confirmed quantity. It is called from AsignarDatosFilaTabla each time a
    ''' composite row is filled.
    ''' </summary>
    Private Sub ConfirmarArticulosBase(ByRef FilaGrid As DataGridViewRow)
        Dim TableCA As New DataTable, CantidadTotal As Double, CantidadParcial As Double
        ' Same component query as in DevolverArticulosBase, with apostrophes doubled for the same
        ' reason.
        ConsultaSQL("Select nArticuloC,Color,Talla,Cantidad,NMedida from compArticulo where nArticulo='" & Replace(CStr(FilaGrid.Cells(cNArticulo.Name).Value), "'", "''") & "'", TableCA, -1)
        Dim RowCA As DataRow
        For Each RowCA In TableCA.Rows
            'Obtenemos cantidad de articulo base que hay que devolver
            CantidadTotal = ExtraeCampo(RowCA.Item("Cantidad"), 0, "dd/MM/yy") * TextoNumerico(FilaGrid.Cells(cCantidadPreparada.Name).Value, "0", -1, False)
            CantidadParcial = ExtraeCampo(RowCA.Item("Cantidad"), 0, "dd/MM/yy") * TextoNumerico(FilaGrid.Cells(cCantidadPreparada.Name).Value, "0", -1, False)
            ' There is no positive check at the top here, so this test is what skips a composite
            ' row whose prepared quantity is zero.
            If CantidadParcial <> 0 Then
                ' Fills the base rows from top to bottom, so earlier rows (such as earlier
                ' locations of the same article) are used up before later ones.
                For Each FilaPedido As DataGridViewRow In dgArticulosBase.Rows
                    If RowCA.Item("NArticuloC") = FilaPedido.Cells(cNArticuloAB.Name).Value And RowCA.Item("Talla") = FilaPedido.Cells(cTallaAB.Name).Value And RowCA.Item("Color") = FilaPedido.Cells(cColorAB.Name).Value And RowCA.Item("NMedida") = FilaPedido.Cells(cMedidaAB.Name).Value Then
                        ' The free room in a row is prepared minus confirmed. Example: needing 5,
                        ' a row with 4 prepared and 1 confirmed takes 3 (confirmed becomes 4). A
                        ' following row with 6 prepared and 0 confirmed then takes the remaining
                        ' 2. Any amount still left after the last matching row is not recorded
                        ' anywhere.
                        If CantidadParcial >= FilaPedido.Cells(cPreparadoAB.Name).Value - FilaPedido.Cells(cCantidadConfirmadaAB.Name).Value Then
                            CantidadParcial -= (FilaPedido.Cells(cPreparadoAB.Name).Value - FilaPedido.Cells(cCantidadConfirmadaAB.Name).Value)
                            FilaPedido.Cells(cCantidadConfirmadaAB.Name).Value += (FilaPedido.Cells(cPreparadoAB.Name).Value - FilaPedido.Cells(cCantidadConfirmadaAB.Name).Value)
                        Else
                            FilaPedido.Cells(cCantidadConfirmadaAB.Name).Value += CantidadParcial
                            CantidadParcial = 0
                        End If
                    End If
                Next
            End If


        Next
    End Sub
    ''' <summary>
    ''' Returns how many units of the composite row can be prepared from the base quantities that
    ''' are prepared but not yet confirmed. The result is capped by the row's own quantity to
    ''' prepare and by ValorMax.
    ''' </summary>
    Private Function ObtenerCantidadPosible(ByRef FilaGrid As DataGridViewRow, Optional ByVal ValorMax As Double = -1) As Double
        Dim TableCA As New DataTable, CantidadDisponible As Double, CantidadPosible As Integer, CantidadPreparar As Integer
        ' Omitting ValorMax, or passing -1, makes the row's quantity to prepare the only outer
        ' limit.
        If ValorMax = -1 Then ValorMax = FilaGrid.Cells(cCantidadPreparar.Name).Value
        ' Held as an Integer, so the running limit and the result are whole units. It starts as
        ' the row's quantity to prepare and can only be lowered by the loop below.
        CantidadPreparar = FilaGrid.Cells(cCantidadPreparar.Name).Value
        ConsultaSQL("Select nArticuloC,Color,Talla,Cantidad,NMedida from compArticulo where nArticulo='" & Replace(CStr(FilaGrid.Cells(cNArticulo.Name).Value), "'", "''") & "'", TableCA, -1)
        Dim RowCA As DataRow
        For Each RowCA In TableCA.Rows
            ' Free stock is counted afresh for each component, because each component is matched
            ' against its own base rows.
            CantidadDisponible = 0
            'Obtenemos cantidad de articulo base disponible 
            For Each FilaPedido As DataGridViewRow In dgArticulosBase.Rows
                If RowCA.Item("NArticuloC") = FilaPedido.Cells(cNArticuloAB.Name).Value And RowCA.Item("Talla") = FilaPedido.Cells(cTallaAB.Name).Value And RowCA.Item("Color") = FilaPedido.Cells(cColorAB.Name).Value And RowCA.Item("NMedida") = FilaPedido.Cells(cMedidaAB.Name).Value Then
                    ' Free quantities of every matching base row are added together. An article
                    ' spread over several locations therefore counts in full.
                    CantidadDisponible += (FilaPedido.Cells(cPreparadoAB.Name).Value - FilaPedido.Cells(cCantidadConfirmadaAB.Name).Value)
                End If
            Next
            ' Dividing and rounding down drops any remainder that cannot make a whole unit: 7 free
            ' at 2 per unit gives 3. A component quantity of zero raises an exception. A component
            ' with no matching base row gives 0 and so caps the result at 0.
            CantidadPosible = Math.Floor(CantidadDisponible / CDbl(RowCA.Item("Cantidad")))
            ' The composite can be made only as often as its scarcest component allows, so the
            ' limit keeps the smallest result over all components.
            If CantidadPosible < CantidadPreparar Then CantidadPreparar = CantidadPosible
        Next
        ' Returns the smaller of the component limit and ValorMax. Example: quantity to prepare
        ' 10, component A at 2 per unit with 7 free gives 3, and component B at 1 per unit with 5
        ' free gives 5, so the limit is 3. A ValorMax of 4 returns 3, while a ValorMax of 2
        ' returns 2. A composite with no components returns the smaller of its quantity to prepare
        ' and ValorMax.
        If ValorMax > CantidadPreparar Then
            Return CantidadPreparar
        Else
            Return ValorMax
        End If
    End Function
    ''' <summary>
    ''' Copies a detail row into a grid row. The column set depends on EsArticuloBase: the plain
    ''' columns belong to the composite grid and the AB columns to dgArticulosBase.
    ''' </summary>
    Private Sub AsignarDatosFilaTabla(ByRef Row As dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicRow, ByRef FilaGrid As DataGridViewRow, ByVal EsArticuloBase As Boolean)
        With Row
            If EsArticuloBase = False Then
                FilaGrid.Cells(cNArticulo.Name).Value = CStr(.NArticulo)
                FilaGrid.Cells(cReferencia.Name).Value = .Referencia
                FilaGrid.Cells(cCodBarras.Name).Value = .CodBarras
                FilaGrid.Cells(cCodBarras2.Name).Value = .CodBarras2
                FilaGrid.Cells(cReferenciaCliente.Name).Value = .ReferenciaCliente
                FilaGrid.Cells(cCodBarrasCliente.Name).Value = .CodBarrasCliente
                FilaGrid.Cells(cReferenciaProveedor.Name).Value = .ReferenciaProveedor
                FilaGrid.Cells(cCodBarrasProveedor.Name).Value = .CodBarrasProveedor
                FilaGrid.Cells(cArticulo.Name).Value = .Concepto
                FilaGrid.Cells(cColor.Name).Value = .Color
                FilaGrid.Cells(cTalla.Name).Value = .Talla
                ' A zero quantity is shown as an empty cell here, but these two cells are written
                ' again further down.
                FilaGrid.Cells(cCantidadPreparar.Name).Value = IIf(.CantidadPreparar <> 0, CStr(.CantidadPreparar), "")
                FilaGrid.Cells(cCantidadPreparada.Name).Value = IIf(.CantidadPreparada <> 0, CStr(.CantidadPreparada), "")
                FilaGrid.Cells(cMedida.Name).Value = .NMedida
                FilaGrid.Cells(cCantidadMedida.Name).Value = CStr(.CantidadMedida)
                FilaGrid.Cells(cNConcepto.Name).Value = .NConcepto.ToString
                FilaGrid.Cells(cIndice.Name).Value = .Indice.ToString
                FilaGrid.Cells(cUbicacion.Name).Value = .Ubicacion
                FilaGrid.Cells(cAlmacen.Name).Value = .NAlmacen
                FilaGrid.Cells(cPasillo.Name).Value = .NPasillo.ToString
                FilaGrid.Cells(cHilera.Name).Value = .Hilera.ToString
                FilaGrid.Cells(cAltura.Name).Value = .Altura.ToString
                FilaGrid.Cells(cBloqueo.Name).Value = .Bloqueo
                ' These assignments replace the quantities written above, so the cells end up
                ' holding the per-location figures and are never empty.
                FilaGrid.Cells(cCantidadPreparar.Name).Value = CStr(.CantidadPrepararUbicacion)
                FilaGrid.Cells(cCantidadPreparada.Name).Value = CStr(.CantidadPreparadaUbicacion)
                FilaGrid.Cells(cCantidadConfirmada.Name).Value = CStr(.CantidadConfirmadaUbicacion)
                ' Confirming at once means the base grid already reflects this composite row's
                ' consumption. Base rows loaded after this call are not matched and get nothing
                ' confirmed.
                ConfirmarArticulosBase(FilaGrid)
            Else
                FilaGrid.Cells(cNArticuloAB.Name).Value = CStr(.NArticulo)
                FilaGrid.Cells(cReferenciaAB.Name).Value = .Referencia
                FilaGrid.Cells(cCodBarrasAB.Name).Value = .CodBarras
                FilaGrid.Cells(cCodBarras2AB.Name).Value = .CodBarras2
                FilaGrid.Cells(cRefClienteAB.Name).Value = .ReferenciaCliente
                FilaGrid.Cells(cCodBarrasClienteAB.Name).Value = .CodBarrasCliente
                FilaGrid.Cells(cRefProveedorAB.Name).Value = .ReferenciaProveedor
                FilaGrid.Cells(cCodBarrasProvAB.Name).Value = .CodBarrasProveedor
                FilaGrid.Cells(cArticuloAB.Name).Value = .Concepto
                FilaGrid.Cells(cColorAB.Name).Value = .Color
                FilaGrid.Cells(cTallaAB.Name).Value = .Talla
                ' Same as the composite branch: these two cells are overwritten below by the
                ' per-location quantities.
                FilaGrid.Cells(cPrepararAB.Name).Value = IIf(.CantidadPreparar <> 0, CStr(.CantidadPreparar), "")
                FilaGrid.Cells(cPreparadoAB.Name).Value = IIf(.CantidadPreparada <> 0, CStr(.CantidadPreparada), "")
                FilaGrid.Cells(cMedidaAB.Name).Value = .NMedida
                FilaGrid.Cells(cCantidadMedidaAB.Name).Value = CStr(.CantidadMedida)
                FilaGrid.Cells(cNConceptoAB.Name).Value = .NConcepto.ToString
                FilaGrid.Cells(cIndiceAB.Name).Value = .Indice.ToString
                FilaGrid.Cells(cUbicacionAB.Name).Value = .Ubicacion
                FilaGrid.Cells(cAlmacenAB.Name).Value = .NAlmacen
                FilaGrid.Cells(cPasilloAB.Name).Value = .NPasillo.ToString
                FilaGrid.Cells(cHileraAB.Name).Value = .Hilera.ToString
                FilaGrid.Cells(cAlturaAB.Name).Value = .Altura.ToString
                FilaGrid.Cells(cBloqueoAB.Name).Value = .Bloqueo
                ' Final values for the base row. ConfirmarArticulosBase and DevolverArticulosBase
                ' later read and change the prepared and confirmed cells written here.
                FilaGrid.Cells(cPrepararAB.Name).Value = CStr(.CantidadPrepararUbicacion)
                FilaGrid.Cells(cPreparadoAB.Name).Value = CStr(.CantidadPreparadaUbicacion)
                FilaGrid.Cells(cCantidadConfirmadaAB.Name).Value = CStr(.CantidadConfirmadaUbicacion)
            End If

        End With
    End Sub
    ''' <summary>
    ''' Builds a detail row from a grid row, the reverse of AsignarDatosFilaTabla, choosing the
    ''' plain or AB columns by EsArticuloBase.
    ''' </summary>
    Private Function AsignarDatosTablaFila(ByRef FilaGrid As DataGridViewRow, ByVal EsArticuloBase As Boolean) As dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicRow
        Dim Tabla As New dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicDataTable
        ' The row comes from a new, empty table and is never added to it. The caller receives a
        ' detached row and has to add it to whatever table should hold it.
        Dim Row As dsAplicacion.VistaDetallePreparacionArticulosCompuestosUbicRow = Tabla.NewVistaDetallePreparacionArticulosCompuestosUbicRow
        If EsArticuloBase = False Then
            With Row
                .NConcepto = CInt(FilaGrid.Cells(cNConcepto.Name).Value)
                .NArticulo = TextoNumerico(FilaGrid.Cells(cNArticulo.Name).Value, Nothing, -1, False)
                .Referencia = CStr(FilaGrid.Cells(cReferencia.Name).Value)
                .CodBarras = CStr(FilaGrid.Cells(cCodBarras.Name).Value)
                .CodBarras2 = CStr(FilaGrid.Cells(cCodBarras2.Name).Value)
                .ReferenciaCliente = CStr(FilaGrid.Cells(cReferenciaCliente.Name).Value)
                .CodBarrasCliente = CStr(FilaGrid.Cells(cCodBarrasCliente.Name).Value)
                .ReferenciaProveedor = CStr(FilaGrid.Cells(cReferenciaProveedor.Name).Value)
                .CodBarrasProveedor = CStr(FilaGrid.Cells(cCodBarrasProveedor.Name).Value)
                .Concepto = CStr(FilaGrid.Cells(cArticulo.Name).Value)
                .Color = CStr(FilaGrid.Cells(cColor.Name).Value)
                .Talla = CStr(FilaGrid.Cells(cTalla.Name).Value)
                ' The same cells also feed CantidadPrepararUbicacion and
                ' CantidadPreparadaUbicacion below, so both fields come from one value.
                .CantidadPreparar = TextoNumerico(FilaGrid.Cells(cCantidadPreparar.Name).Value, "0", -1, False)
                .CantidadPreparada = TextoNumerico(FilaGrid.Cells(cCantidadPreparada.Name).Value, "0", -1, False)
                .NMedida = CStr(FilaGrid.Cells(cMedida.Name).Value)
                .CantidadMedida = TextoNumerico(FilaGrid.Cells(cCantidadMedida.Name).Value, "0", -1, False)
                .NConcepto = CInt(FilaGrid.Cells(cNConcepto.Name).Value)
                .Indice = CInt(FilaGrid.Cells(cIndice.Name).Value)
                .Ubicacion = CStr(FilaGrid.Cells(cUbicacion.Name).Value)
                .NAlmacen = CStr(FilaGrid.Cells(cAlmacen.Name).Value)
                .NPasillo = CInt(FilaGrid.Cells(cPasillo.Name).Value)
                .Hilera = CInt(FilaGrid.Cells(cHilera.Name).Value)
                .Altura = CInt(FilaGrid.Cells(cAltura.Name).Value)
                .Bloqueo = CBool(FilaGrid.Cells(cBloqueo.Name).Value)
                ' CDec needs these cells to hold numbers, and an empty or non-numeric cell raises
                ' an exception. Rows filled by AsignarDatosFilaTabla meet this, since its final
                ' assignments always write numeric text.
                .CantidadPrepararUbicacion = CDec(FilaGrid.Cells(cCantidadPreparar.Name).Value)
                .CantidadPreparadaUbicacion = CDec(FilaGrid.Cells(cCantidadPreparada.Name).Value)
                .CantidadConfirmadaUbicacion = CDec(FilaGrid.Cells(cCantidadConfirmada.Name).Value)
            End With
        Else
            With Row
                .NConcepto = CInt(FilaGrid.Cells(cNConceptoAB.Name).Value)
                .NArticulo = TextoNumerico(FilaGrid.Cells(cNArticuloAB.Name).Value, Nothing, -1, False)
                .Referencia = CStr(FilaGrid.Cells(cReferenciaAB.Name).Value)
                .CodBarras = CStr(FilaGrid.Cells(cCodBarrasAB.Name).Value)
                .CodBarras2 = CStr(FilaGrid.Cells(cCodBarras2AB.Name).Value)
                .ReferenciaCliente = CStr(FilaGrid.Cells(cRefClienteAB.Name).Value)
                .CodBarrasCliente = CStr(FilaGrid.Cells(cCodBarrasClienteAB.Name).Value)
                .ReferenciaProveedor = CStr(FilaGrid.Cells(cRefProveedorAB.Name).Value)
                .CodBarrasProveedor = CStr(FilaGrid.Cells(cCodBarrasProvAB.Name).Value)
                .Concepto = CStr(FilaGrid.Cells(cArticuloAB.Name).Value)
                .Color = CStr(FilaGrid.Cells(cColorAB.Name).Value)
                .Talla = CStr(FilaGrid.Cells(cTallaAB.Name).Value)
                .CantidadPreparar = TextoNumerico(FilaGrid.Cells(cPrepararAB.Name).Value, "0", -1, False)
                .CantidadPreparada = TextoNumerico(FilaGrid.Cells(cPreparadoAB.Name).Value, "0", -1, False)
                .NMedida = CStr(FilaGrid.Cells(cMedidaAB.Name).Value)
                .CantidadMedida = TextoNumerico(FilaGrid.Cells(cCantidadMedidaAB.Name).Value, "0", -1, False)
                .NConcepto = CInt(FilaGrid.Cells(cNConceptoAB.Name).Value)
                .Indice = CInt(FilaGrid.Cells(cIndiceAB.Name).Value)
                .Ubicacion = CStr(FilaGrid.Cells(cUbicacionAB.Name).Value)
                .NAlmacen = CStr(FilaGrid.Cells(cAlmacenAB.Name).Value)
                .NPasillo = CInt(FilaGrid.Cells(cPasilloAB.Name).Value)
                .Hilera = CInt(FilaGrid.Cells(cHileraAB.Name).Value)
                .Altura = CInt(FilaGrid.Cells(cAlturaAB.Name).Value)
                .Bloqueo = CBool(FilaGrid.Cells(cBloqueoAB.Name).Value)
                ' The base branch has the same requirement: its prepared, to-prepare and confirmed
                ' cells must be numeric for CDec.
                .CantidadPrepararUbicacion = CDec(FilaGrid.Cells(cPrepararAB.Name).Value)
                .CantidadPreparadaUbicacion = CDec(FilaGrid.Cells(cPreparadoAB.Name).Value)
                .CantidadConfirmadaUbicacion = CDec(FilaGrid.Cells(cCantidadConfirmadaAB.Name).Value)
            End With
        End If
        ' No field is checked against the database here. The row only reflects whatever the grid
        ' cells hold at the moment of the call.
        Return Row
    End Function

#End Region

End Class
