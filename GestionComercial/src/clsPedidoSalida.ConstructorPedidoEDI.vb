' Builds a sales order from an incoming EDI order row and its detail rows. The header comes from
' the EDI row, and the order number is either reused or newly assigned from the series and order
' date. Customer data is then read from the customer object and a joined SQL query, along with the
' delivery address and the first bank account. Each detail row becomes a line in a fresh detail
' table, with totals recalculated per line and again at the end, before due dates are generated.
Partial Public Class clsPedidoSalida

    'Pedido a partir de fila de pedido
    Public Sub New(ByVal dtPedido As dsAplicacion.PedidosEDIRow, ByVal dtDetallePed As DataTable, Optional ByVal SeriePedidos As String = "A", Optional ByVal NoGenerarNuevo As Boolean = False)
        ' Runs before any field is set, so the values assigned below are the ones the order keeps.
        InicializarVariables()
        Dim filaPedido As DataRow = dtPedido
        SeriePedido = SeriePedidos
        NPedidoCliente = filaPedido("NPedidoCliente")
        ' With NoGenerarNuevo the EDI row's own NPedido becomes the order number; otherwise a new
        ' code is taken from the series and the order date.
        If NoGenerarNuevo Then
            NPedido = filaPedido("NPedido")
        Else
            NPedido = AsignarCodigo(SeriePedido, filaPedido("FechaPedido"))
        End If

        ' Always holds the EDI row's NPedido, whichever branch ran above, so a renumbered order
        ' still carries the incoming number.
        NPedidoPDA = filaPedido("NPedido")
        Estado = "PENDIENTE"
        FechaPedido = filaPedido("FechaPedido")
        FechaEntrega = filaPedido("FechaEntrega")
        Observaciones = ""
        IvaXLinea = False
        NCliente = filaPedido("NCliente")
        Valorado = True
        Descuento = False
        Descuento2 = False
        NTipoIva = ""
        NTipoRetencion = ""
        DescuentoProntoPago = 0
        NOperario = NOperarioActual
        DireccionEntrega = ""
        TipoCalculoDescuentoComercial = Aplicacion.TipoCalculoDescuentoComercial

        Dim nTarifaTemp As Integer
        Dim esClienteNuevoTemp As Boolean
        ' Any exception in this block is swallowed. Lines after the failing one are skipped,
        ' leaving esClienteNuevoTemp False and nTarifaTemp 0, so the tariff then comes from the
        ' customer record.
        Try

            If NoGenerarNuevo Then

                EnviarCopiaCliente = False
                TipoEnvioCopiaCliente = False
                EmailEnvioCliente = ""
                FaxEnvioCliente = ""
                EnviarCopiaRepresentante = False

            Else

                EnviarCopiaCliente = False
                TipoEnvioCopiaCliente = 0
                EmailEnvioCliente = ""
                FaxEnvioCliente = ""
                EnviarCopiaRepresentante = False

            End If

            esClienteNuevoTemp = ExtraeCampo(filaPedido("NuevoCliente"), False)
            nTarifaTemp = ExtraeCampo(filaPedido("NTarifa"), 0)
            ObservacionesInternas = filaPedido("ObservacionesInternas")

        Catch ex As Exception

        End Try

        ' The customer object supplies the printing flags and any default order observations.
        Dim cliente As New clsCliente(NCliente)

        ImprimirObservaciones = cliente.ImprimirObservacionesPedido
        CopiarObservacionesAlAlbaran = cliente.CopiarObservacionesAlAlbaran

        ' Observaciones was set to "" above, so here it simply takes the customer's text. The
        ' vbCrLf join only applies when something was already present.
        If cliente.ObservacionesPedido <> "" Then
            If Observaciones = "" Then
                Observaciones = cliente.ObservacionesPedido
            Else
                Observaciones = Observaciones + vbCrLf + cliente.ObservacionesPedido
            End If
        End If

        Dim dsTemp As DataSet
        ' LEFT OUTER joins still return the customer when town, country, province or payment form
        ' are missing. Quotes in NCliente are doubled, so O'Neil becomes O''Neil in the SQL.
        ConsultaSQL("SELECT Clientes.*, Poblaciones.Nombre AS Poblacion ," & _
                    "Poblaciones.CPostal, Paises.Nombre AS Pais, Provincias.Nombre As Provincia, " & _
                    "FormasPago.Descripcion AS FormaPago " & _
                    "FROM Clientes " & _
                    "LEFT OUTER JOIN Poblaciones ON Clientes.NPoblacion = Poblaciones.Codigo " & _
                    " LEFT OUTER JOIN  Paises ON Poblaciones.NPais = Paises.Codigo  " & _
                    "LEFT OUTER JOIN Provincias ON Paises.Codigo = Provincias.NPais AND Poblaciones.NProvincia = Provincias.Codigo AND Poblaciones.NPais = Provincias.NPais " & _
                    " LEFT OUTER JOIN FormasPago ON Clientes.CPago = FormasPago.CPago  " & _
                    "WHERE NCliente='" & Replace(NCliente, "'", "''") & "'", dsTemp)
        ' When no customer row is found, name, payment, tax, tariff, address and bank fields all
        ' keep the values they had before.
        If dsTemp.Tables(0).Rows.Count > 0 Then

            NombreCliente = ExtraeCampo(dsTemp.Tables(0).Rows(0)("Nombre"))
            NombreComercialCliente = ExtraeCampo(dsTemp.Tables(0).Rows(0)("NombreComercial"))
            NIF = ExtraeCampo(dsTemp.Tables(0).Rows(0)("NIF"))
            Email = ExtraeCampo(dsTemp.Tables(0).Rows(0)("Email"))
            Fax = ExtraeCampo(dsTemp.Tables(0).Rows(0)("Fax"))
            Telefono = ExtraeCampo(dsTemp.Tables(0).Rows(0)("Telefono"))
            NFormaPago = ExtraeCampo(dsTemp.Tables(0).Rows(0)("CPago"), 0)
            TipoFormaPago = ExtraeCampo(dsTemp.Tables(0).Rows(0)("FPago"), 0)
            NombreFormaPago = ExtraeCampo(dsTemp.Tables(0).Rows(0)("FormaPago"))

            ' Only the presence of a discount is recorded, e.g. Dto 5 gives True and Dto 0 gives
            ' False. These flags are passed to every detail line below.
            Descuento = IIf(ExtraeCampo(dsTemp.Tables(0).Rows(0)("Dto"), 0) <> 0, True, False)
            Descuento2 = IIf(ExtraeCampo(dsTemp.Tables(0).Rows(0)("Dto2"), 0) <> 0, True, False)

            NTipoIva = ExtraeCampo(dsTemp.Tables(0).Rows(0)("NIVA"))

            NTipoRetencion = ExtraeCampo(dsTemp.Tables(0).Rows(0)("NRetencion"))
            DescuentoProntoPago = ExtraeCampo(dsTemp.Tables(0).Rows(0)("DtoProntoPago"), 0)
            ' For a new customer, the tariff comes from the EDI row; otherwise it comes from the
            ' customer record. The grouping setting decides whether it goes into NGrupoTarifa or
            ' NTarifa.
            If esClienteNuevoTemp Then
                If ModuloComun.Aplicacion.FuncionamientoGruposTarifas Then
                    NGrupoTarifa = nTarifaTemp
                Else
                    NTarifa = nTarifaTemp
                End If
            Else
                If ModuloComun.Aplicacion.FuncionamientoGruposTarifas Then
                    NGrupoTarifa = ExtraeCampo(dsTemp.Tables(0).Rows(0)("NGrupoTarifa"), 0)
                Else
                    NTarifa = ExtraeCampo(dsTemp.Tables(0).Rows(0)("NTarifa"), 0)
                End If

            End If
            ' DireccionEntrega is still "" here, so the search is for the customer's delivery
            ' address whose Direccion is empty. The INNER joins also require a complete town,
            ' country and province chain for a row to match.
            Dim dsDireccion As New DataSet
            ConsultaSQL("Select DireccionesEntregaCliente.Nombre, Poblaciones.Nombre AS Poblacion, Poblaciones.CPostal, Paises.Nombre AS Pais, Provincias.Nombre As Provincia " & _
                        "FROM Poblaciones " & _
                        "INNER JOIN  Paises ON Poblaciones.NPais = Paises.Codigo " & _
                        "INNER JOIN Provincias ON Paises.Codigo = Provincias.NPais AND Poblaciones.NProvincia = Provincias.Codigo AND  Poblaciones.NPais = Provincias.NPais " & _
                        "INNER JOIN  DireccionesEntregaCliente ON Poblaciones.Codigo = DireccionesEntregaCliente.NPoblacion " & _
                        "Where DireccionesEntregaCliente.Direccion='" & Replace(DireccionEntrega, "'", "''") & "' and DireccionesEntregaCliente.NCliente='" & Replace(NCliente, "'", "''") & "'", dsDireccion)
            ' Without a matching delivery address, the customer's main address, town, province,
            ' country and postcode are used instead.
            If dsDireccion.Tables(0).Rows.Count > 0 Then
                DireccionEnvio = ExtraeCampo(dsDireccion.Tables(0).Rows(0)("Nombre"))
                Poblacion = ExtraeCampo(dsDireccion.Tables(0).Rows(0)("Poblacion"))
                Provincia = ExtraeCampo(dsDireccion.Tables(0).Rows(0)("Provincia"))
                Pais = ExtraeCampo(dsDireccion.Tables(0).Rows(0)("Pais"))
                CPostal = ExtraeCampo(dsDireccion.Tables(0).Rows(0)("CPostal"))
            Else
                DireccionEnvio = ""
                DireccionEntrega = ExtraeCampo(dsTemp.Tables(0).Rows(0)("Direccion"))
                Poblacion = ExtraeCampo(dsTemp.Tables(0).Rows(0)("Poblacion"))
                Provincia = ExtraeCampo(dsTemp.Tables(0).Rows(0)("Provincia"))
                Pais = ExtraeCampo(dsTemp.Tables(0).Rows(0)("Pais"))
                CPostal = ExtraeCampo(dsTemp.Tables(0).Rows(0)("CPostal"))

            End If

            ' Only the first row returned is taken as the order's bank account. If the customer
            ' has none, these fields are left untouched.
            Dim dtCuentas As DataTable = clsCliente.CargarTablaCuentasBancariasCliente(NCliente)
            If dtCuentas.Rows.Count > 0 Then
                Dim row As DataRow
                row = dtCuentas.Rows(0)
                NCuentaBancaria = ExtraeCampo(row("NCuenta"))
                NombreCuentaBancaria = ExtraeCampo(row("Nombre"))
                IBANCuentaBancaria = ExtraeCampo(row("IBAN"))
                EntidadCuentaBancaria = ExtraeCampo(row("Entidad"))
                OficinaCuentaBancaria = ExtraeCampo(row("Oficina"))
                DCCuentaBancaria = ExtraeCampo(row("DC"))
                CuentaCuentaBancaria = ExtraeCampo(row("Cuenta"))
            End If
        End If


        ' A new table is created, so the order holds only the lines built from dtDetallePed.
        dtDetallePedido = New dsAplicacion.DetallePedidoSalidaDataTable

        ' Line numbers start at 1 and go up by one for each detail row, in the order of
        ' dtDetallePed.Rows.
        Dim lineasActuales As Integer = 1

        For Each rowTemp As DataRow In dtDetallePed.Rows
            Dim articulo As New clsDatosArticulo

            ' Looks the article up by exact NArticulo, together with the row's size and colour and
            ' the order's customer.
            articulo.CargarDatosDesdeColumna(ExtraeCampo(rowTemp("NArticulo")), clsDatosArticulo.ColumnasDatos.NArticulo,
                                         clsDatosArticulo.TiposBusquedas.Identica, ExtraeCampo(rowTemp("Talla")), ExtraeCampo(rowTemp("Color")), , , ExtraeCampo(filaPedido("NCliente")))

            Dim CantidadComplementoTemp As Decimal = articulo.CantidadMedidaVentaDefecto
            ' The unit price is scaled by the default sale measure quantity. For example,
            ' PrecioVenta 2.5 with quantity 4 gives 10.
            Dim PrecioCompuestoTemp As Double = CDbl(articulo.PrecioVenta * CDec(TextoNumerico(CStr(articulo.CantidadMedidaVentaDefecto), "1")))

            ' The description comes from the EDI row, not the article. An empty size or colour
            ' becomes "NINGUNA" or "NINGUNO". The composed price fills several price columns, and
            ' the line takes the header's discount flags and tax type.
            Dim dTemp As dsAplicacion.DetallePedidoSalidaRow = dtDetallePedido.AddDetallePedidoSalidaRow(lineasActuales, articulo.NArticulo, articulo.Referencia, _
                                                                     ExtraeCampo(rowTemp("Articulo")), ExtraeCampo(rowTemp("Talla"), "NINGUNA"), _
                                                                     ExtraeCampo(rowTemp("Color"), "NINGUNO"), _
                                                                     ExtraeCampo(rowTemp("Cantidad"), 0), 0, 0, 0, PrecioCompuestoTemp, _
                                                                     0, 0, Descuento, Descuento2, NTipoIva, "", articulo.CodBarras, articulo.CodBarras2, _
                                                                     articulo.ReferenciaCliente, articulo.CodBarrasCliente, articulo.ReferenciaProveedor, _
                                                                     articulo.CodBarrasProveedor, articulo.NMedidaVentaDefecto, articulo.CantidadMedidaVentaDefecto, 0, 0, "", filaPedido("NCliente"), _
                                                                     filaPedido("Cliente"), filaPedido("FechaPedido"), 0, "", "", PrecioCompuestoTemp, 0, 0, ExtraeCampo(articulo.PrecioEscandallado, 0), PrecioCompuestoTemp, PrecioCompuestoTemp, articulo.OfertaActiva, "")
            ' Totals are refreshed after each line is added, so they track the lines built so far.
            CalcularImportes()
            lineasActuales += 1
        Next
        ' This final recalculation still runs when dtDetallePed has no rows, so totals are
        ' computed even for an empty order.
        CalcularImportes()
        ' Runs last, after the final recalculation, so it sees the totals of all lines and the
        ' payment form loaded above.
        GenerarVencimientos()

    End Sub

End Class
