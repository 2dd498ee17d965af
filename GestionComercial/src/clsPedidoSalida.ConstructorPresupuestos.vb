' Turns one or more quotations into a new outgoing order and reloads the order's send history. The
' constructor gathers every non-empty quotation number into a quoted list and copies header data
' from the first row's quotation only. It then adds the customer's order notes and first bank
' account, and loads every matching quotation line in one query. Lines are grouped per quotation
' under a header row and followed by a blank row, and totals and due dates are rebuilt at the end.
Imports System.Globalization.CultureInfo

Partial Public Class clsPedidoSalida

#Region "Campos"
#End Region

#Region "Historial de envíos"
    ''' <summary>
    ''' Refills dtHistorialEnvios with the send records for the current NPedido, turning null
    ''' ACliente and ARepresentante flags into 0 so callers read a number instead of DBNull.
    ''' </summary>
    Public Sub RecargarHistorial()
        Dim sConsulta As String
        ' Single quotes in NPedido are doubled so a number such as O'1 still closes the SQL
        ' literal correctly.
        sConsulta = "Select NPedido,FechaEnvio as Fecha,isnull(ACliente,0) as ACliente,isnull(ARepresentante,0) as ARepresentante  from HistorialEnvioPedidos where NPedido='" & Replace(NPedido, "'", "''") & "'"
        ConsultaSQL(sConsulta, dtHistorialEnvios, -1)
    End Sub
#End Region

#Region "Constructores"
    'Constructor que crea un pedido a partir de uno o varios presupuestos
    Public Sub New(ByVal dtPresupuestos As DataTable)
        ' Holds the IN list for the line query, for example rows "P1" and "P2" give 'P1','P2'.
        Dim CriterioConsulta As String = ""
        Dim PrimeraVuelta As Boolean = True
        ' The application object and default values are set before any field is copied, so later
        ' assignments overwrite the defaults and not the reverse.
        Aplicacion = New clsAplicacion
        InicializarVariables()

        If dtPresupuestos.Rows.Count > 0 Then
            Dim r As DataRow
            For Each r In dtPresupuestos.Rows
                ' Rows with an empty quotation number add nothing to the list.
                If ExtraeCampo(r("NPresupuesto"), "", "dd/MM/yy") <> "" Then
                    ' PrimeraVuelta keeps the comma off the first item, so the list never starts
                    ' with a separator.
                    If PrimeraVuelta = True Then
                        PrimeraVuelta = False
                        CriterioConsulta = CriterioConsulta & "'" & Replace(CStr(ExtraeCampo(r("NPresupuesto"), "", "dd/MM/yy")), "'", "''") & "'"
                    Else
                        CriterioConsulta = CriterioConsulta & ",'" & Replace(CStr(ExtraeCampo(r("NPresupuesto"), "", "dd/MM/yy")), "'", "''") & "'"
                    End If
                End If
            Next
            ' Header data comes only from the first row's quotation, even when several quotations
            ' are merged.
            Dim P As New clsPresupuesto(ExtraeCampo(dtPresupuestos.Rows(0)("NPresupuesto"), "", "dd/MM/yy"))
            ' The order is filled only when this check passes; otherwise the object keeps the
            ' values set by InicializarVariables and gets no lines.
            If P.NPresupuestoModificando = P.NPresupuesto Then
                Me.NPresupuestoOrigen = P.NPresupuesto
                'Seleccionamos cada uno de los datos
                Me.SeriePedido = P.SeriePresupuesto
                Me.FechaPedido = Now
                Me.FechaEntrega = Now
                ' The order number is built from the series and date, so it must come after both
                ' are set.
                Me.NPedido = Me.AsignarCodigo(SeriePedido, FechaPedido)
                Me.NCliente = P.NCliente
                Me.NombreCliente = P.NombreCliente
                ' Quotation notes are carried over only when the quotation's copy flag is set;
                ' otherwise the order starts with no notes.
                Me.Observaciones = IIf(P.CopiarObservacionesAlPedido = True, P.Observaciones, "")
                Me.ObservacionesInternas = ""
                Me.Valorado = P.Valorado
                Me.IvaXLinea = P.IvaXLinea
                Me.NTarifa = P.NTarifa
                Me.NGrupoTarifa = P.NGrupoTarifa
                Me.NDivisa = P.NDivisa
                Me.SimboloDivisa = P.SimboloDivisa
                Me.Divisa = P.Divisa
                Me.FactorConversionDivisa = P.FactorConversionDivisa
                Me.Archivado = False
                Me.Descuento = P.Descuento
                Me.Descuento2 = P.Descuento2
                Me.NTipoIva = P.NTipoIva
                Me.NombreTipoIva = P.NombreTipoIva
                Me.NTipoRetencion = P.NTipoRetencion
                Me.NombreTipoRetencion = P.NombreTipoRetencion
                Me.Importe = P.Importe
                Me.ImporteDivisa = P.ImporteDivisa
                Me.DescuentoProntoPago = P.DescuentoProntoPago
                Me.BaseImponible = P.BaseImponible
                Me.BaseImponibleDivisa = P.BaseImponibleDivisa
                Me.ImporteIva = P.ImporteIva
                Me.Total = P.Total
                Me.TotalDivisa = P.TotalDivisa
                Me.NFormaPago = P.NFormaPago
                Me.NombreFormaPago = P.NombreFormaPago
                Me.TipoFormaPago = P.TipoFormaPago
                Me.ImporteRetencion = P.ImporteRetencion
                Me.ImporteRecargo = P.ImporteRecargo
                ' The operator is the current user, not the one on the quotation.
                Me.NOperario = NOperarioActual
                Me.NombreOperario = OperarioActual
                Me.NTransportista = P.NTransportista
                Me.NombreTransportista = P.NombreTransportista
                Me.DireccionEnvio = P.DireccionEnvio
                Me.NRepresentante = P.NRepresentante
                Me.NombreRepresentante = P.NombreRepresentante
                Me.DescuentoDefectoCliente = P.DescuentoDefectoCliente
                Me.Descuento2DefectoCliente = P.Descuento2DefectoCliente
                Me.SubcuentaCliente = P.SubcuentaCliente
                Me.Email = P.EmailCliente
                Me.Fax = P.FaxCliente
                Me.Telefono = P.TelefonoCliente
                Me.NIF = P.NIFCliente
                Me.NombreComercialCliente = P.NombreComercialCliente
                Me.DireccionEnvio = P.DireccionEnvio
                Me.DireccionEntrega = P.DireccionEntrega
                Me.CPostal = P.CPostal
                Me.Poblacion = P.Poblacion
                Me.Provincia = P.Provincia
                Me.Pais = P.Pais
                Me.ObservacionesEnvio = P.ObservacionesEnvio
                Me.TipoCalculoDescuentoComercial = P.TipoCalculoDescuentoComercial
                Me.ImprimirObservaciones = P.ImprimirObservaciones
                ' The quotation's copy-to-order flag is reused as this order's
                ' copy-to-delivery-note flag.
                Me.CopiarObservacionesAlAlbaran = P.CopiarObservacionesAlPedido

                ' NCliente was set above, so the customer loaded here is the quotation's customer.
                Dim CL As New clsCliente(NCliente)
                ' The customer's order notes are appended after the quotation notes, separated by
                ' CR+LF; for example "Urgente" plus "Llamar antes" gives two lines.
                If CL.ObservacionesPedido <> "" Then
                    If Me.Observaciones = "" Then
                        Me.Observaciones = CL.ObservacionesPedido
                    Else
                        Me.Observaciones = Me.Observaciones & (vbCr & vbLf) & CL.ObservacionesPedido
                    End If
                End If

                Dim dtBancos As DataTable
                dtBancos = clsCliente.CargarTablaCuentasBancariasCliente(NCliente)
                ' Only the first bank account returned is used; with no accounts the bank fields
                ' keep their initial values.
                If dtBancos.Rows.Count > 0 Then
                    ' r is reused here; the earlier loop over dtPresupuestos has already finished,
                    ' so nothing there is affected.
                    r = dtBancos.Rows(0)
                    NCuentaBancaria = ExtraeCampo(r("NCuenta"), "", "dd/MM/yy")
                    NombreCuentaBancaria = ExtraeCampo(r("Nombre"), "", "dd/MM/yy")
                    IBANCuentaBancaria = ExtraeCampo(r("IBAN"), "", "dd/MM/yy")
                    EntidadCuentaBancaria = ExtraeCampo(r("Entidad"), "", "dd/MM/yy")
                    OficinaCuentaBancaria = ExtraeCampo(r("Oficina"), "", "dd/MM/yy")
                    DCCuentaBancaria = ExtraeCampo(r("DC"), "", "dd/MM/yy")
                    CuentaCuentaBancaria = ExtraeCampo(r("Cuenta"), "", "dd/MM/yy")
                End If

                ' The printable address is built after every address and contact field has been
                ' copied, so it reflects the quotation's data.
                DatosImpresionCliente = GenerarCadenaDireccion()

                'Seleccionamos ahora los artículos del presupuesto
                Dim NConcepto As Integer = 0
                Dim dtArticulos As New DataTable
                ' Loads the lines of every listed quotation in one query, joined to the VAT type,
                ' quotation date and customer name.
                ConsultaSQL("SELECT ArticulosPresupuestos.*, " & _
                            "Presupuestos.Fecha,TiposIva.Nombre as NombreTipoIva,ArticulosPresupuestos.Cantidad, " & _
                            "Presupuestos.NCliente,Clientes.Nombre as NombreCliente " & _
                            "FROM ArticulosPresupuestos LEFT OUTER JOIN TiposIva ON ArticulosPresupuestos.TipoIva=TiposIva.NIva " & _
                            "INNER JOIN Presupuestos ON ArticulosPresupuestos.NPresupuesto=Presupuestos.NPresupuesto " & _
                            "LEFT OUTER JOIN Clientes ON Presupuestos.NCliente=Clientes.NCliente " & _
                            "WHERE ArticulosPresupuestos.NPresupuesto IN (" & CriterioConsulta & ") " & _
                            "ORDER BY Clientes.Nombre,Presupuestos.Fecha,ArticulosPresupuestos.NPresupuesto,ArticulosPresupuestos.NConcepto", dtArticulos, -1)
                ' A view over the loaded lines is filtered per quotation, so the query runs only
                ' once.
                Dim DV As New DataView(dtArticulos)
                ' Quotations appear in the order of dtPresupuestos rows, not in the query's
                ' customer and date order.
                For Each r In dtPresupuestos.Rows
                    DV.RowFilter = "NPresupuesto='" & ExtraeCampo(r("NPresupuesto") & "'", "", "dd/MM/yy")
                    ' Within one quotation, lines keep their original NConcepto order.
                    DV.Sort = "Fecha,NPresupuesto,NConcepto"
                    ' Quotations with no lines add no rows at all, not even a header.
                    If DV.Count > 0 Then
                        Dim Fila As DataRowView
                        ' The first line supplies the quotation number, date and customer for the
                        ' header row.
                        Fila = DV.Item(0)
                        NConcepto = NConcepto + 1
                        dtDetallePedido.AddDetallePedidoSalidaRow(NConcepto, 0, Nothing, "PRESUPUESTO Nº " & Fila("NPresupuesto") & " ** Fecha: " + Fila("Fecha"), Nothing, Nothing, 0, 0, 0, 0, 0, 0, 0, 0, 0, Nothing, Nothing, Nothing, _
                                                                  Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0, 0, Nothing, ExtraeCampo(Fila("NCliente"), "", "dd/MM/yy"), ExtraeCampo(Fila("NombreCliente"), "", "dd/MM/yy"), ExtraeCampo(Fila("Fecha"), "", "dd/MM/yy"), 0, Nothing, Nothing, 0, 0, 0, 0, 0, 0, False, Nothing)
                        For Each Fila In DV
                            NConcepto = NConcepto + 1
                            Dim NewFila As dsAplicacion.DetallePedidoSalidaRow
                            NewFila = dtDetallePedido.NewDetallePedidoSalidaRow
                            ' Each field falls back to its default when the source value is
                            ' missing, so a missing amount takes Nothing rather than DBNull.
                            NewFila.Cantidad = ExtraeCampo(Fila("Cantidad"), Nothing, "dd/MM/yy")
                            NewFila.NConcepto = NConcepto
                            NewFila.NArticulo = ExtraeCampo(Fila("NArticulo"), Nothing, "dd/MM/yy")
                            NewFila.Referencia = ExtraeCampo(Fila("Referencia"), "", "dd/MM/yy")
                            NewFila.Concepto = ExtraeCampo(Fila("Concepto"), "", "dd/MM/yy")
                            NewFila.Talla = ExtraeCampo(Fila("Talla"), "", "dd/MM/yy")
                            NewFila.Color = ExtraeCampo(Fila("Color"), "", "dd/MM/yy")
                            NewFila.Precio = ExtraeCampo(Fila("Precio"), Nothing, "dd/MM/yy")
                            NewFila.Importe = ExtraeCampo(Fila("Importe"), Nothing, "dd/MM/yy")
                            NewFila.ImporteConDto1 = ExtraeCampo(Fila("ImporteConDto1"), Nothing, "dd/MM/yy")
                            NewFila.PrecioDivisa = ExtraeCampo(Fila("PrecioDivisa"), Nothing, "dd/MM/yy")
                            NewFila.ImporteDivisa = ExtraeCampo(Fila("ImporteDivisa"), Nothing, "dd/MM/yy")
                            NewFila.ImporteConDto1Divisa = ExtraeCampo(Fila("ImporteConDto1Divisa"), Nothing, "dd/MM/yy")
                            NewFila.Dto = ExtraeCampo(Fila("Dto"), Nothing, "dd/MM/yy")
                            NewFila.Dto2 = ExtraeCampo(Fila("Dto2"), Nothing, "dd/MM/yy")
                            ' A line without its own VAT type takes the order's VAT type copied
                            ' from the quotation.
                            NewFila.NTipoIva = ExtraeCampo(Fila("TipoIva"), NTipoIva, "dd/MM/yy")
                            NewFila.NombreTipoIva = ExtraeCampo(Fila("NombreTipoIva"), NombreTipoIva, "dd/MM/yy")
                            NewFila.CodBarras = ExtraeCampo(Fila("CodBarras"), "", "dd/MM/yy")
                            NewFila.CodBarras2 = ExtraeCampo(Fila("CodBarras2"), "", "dd/MM/yy")
                            NewFila.ReferenciaCliente = ExtraeCampo(Fila("ReferenciaCliente"), "", "dd/MM/yy")
                            NewFila.CodBarrasCliente = ExtraeCampo(Fila("CodBarrasCliente"), "", "dd/MM/yy")
                            NewFila.ReferenciaProveedor = ExtraeCampo(Fila("ReferenciaProveedor"), "", "dd/MM/yy")
                            NewFila.CodBarrasProveedor = ExtraeCampo(Fila("CodBarrasProveedor"), "", "dd/MM/yy")
                            NewFila.NMedida = ExtraeCampo(Fila("NMedida"), "", "dd/MM/yy")
                            ' A missing unit quantity defaults to 1.
                            NewFila.CantidadMedida = ExtraeCampo(Fila("CantidadMedida"), 1, "dd/MM/yy")
                            NewFila.NCliente = ExtraeCampo(Fila("NCliente"), "", "dd/MM/yy")
                            NewFila.NombreCliente = ExtraeCampo(Fila("NombreCliente"), "", "dd/MM/yy")
                            NewFila.PorcentajeComision = ExtraeCampo(Fila("PorcComision"), Nothing, "dd/MM/yy")
                            NewFila.ValorComision = ExtraeCampo(Fila("ValorComision"), Nothing, "dd/MM/yy")
                            NewFila.PrecioTarifa = ExtraeCampo(Fila("PrecioTarifa"), 0, "dd/MM/yy")
                            NewFila.PrecioOfertaTarifa = ExtraeCampo(Fila("PrecioOfertaTarifa"), 0, "dd/MM/yy")
                            NewFila.OfertaActivaTarifa = ExtraeCampo(Fila("OfertaActivaTarifa"), False, "dd/MM/yy")
                            Dim datosArticulo As New clsDatosArticulo
                            ' Looks up the article by exact NArticulo match, with the line's size,
                            ' colour and unit, to get current cost data.
                            datosArticulo.CargarDatosDesdeColumna(ExtraeCampo(Fila("NArticulo"), "", "dd/MM/yy"), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, ExtraeCampo(Fila("Talla"), "", "dd/MM/yy"), ExtraeCampo(Fila("Color"), "", "dd/MM/yy"), ExtraeCampo(Fila("NMedida"), "", "dd/MM/yy"), "", "", "", "", False, "", "")
                            ' Cost is the costed-out price when it is non-zero, otherwise the
                            ' plain cost price.
                            NewFila.Coste = IIf(datosArticulo.PrecioEscandallado = 0, datosArticulo.PrecioCoste, datosArticulo.PrecioEscandallado)
                            dtDetallePedido.AddDetallePedidoSalidaRow(NewFila)
                        Next
                        NConcepto = NConcepto + 1
                        ' After the loop Fila holds the last line of the quotation, which supplies
                        ' the customer and date for this blank separator row.
                        dtDetallePedido.AddDetallePedidoSalidaRow(NConcepto, 0, Nothing, Nothing, Nothing, Nothing, 0, 0, 0, 0, 0, 0, 0, 0, 0, Nothing, Nothing, Nothing, _
                                                                  Nothing, Nothing, Nothing, Nothing, Nothing, Nothing, 0, 0, 0, Nothing, ExtraeCampo(Fila("NCliente"), "", "dd/MM/yy"), ExtraeCampo(Fila("NombreCliente"), "", "dd/MM/yy"), ExtraeCampo(Fila("Fecha"), "", "dd/MM/yy"), 0, Nothing, Nothing, 0, 0, 0, 0, 0, 0, False, Nothing)
                    End If
                Next
                ' Totals and due dates are rebuilt only after every detail row has been added,
                ' first the amounts and then the due dates.
                CalcularImportes()
                GenerarVencimientos()
            End If
        End If
    End Sub

#End Region

End Class
