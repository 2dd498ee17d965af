' Turns an order imported from the web, given as a header row plus a table of lines, into a sales
' order, and can also clone an existing order several times. The constructor first resets all
' fields with InicializarVariables, then fills the header from the web row, the client record, the
' client's delivery address and the client's first bank account. It then builds one detail row per
' web line and recalculates totals, then generates due dates. Fields set on the header, such as
' the discount flags, are reused when each line is built. DuplicarPedido reloads an order by
' number and saves each copy under a freshly assigned code.
Partial Public Class clsPedidoSalida
    'Variables privadas "Campos" de la tabla

    Public Sub New(ByVal ImportacionWeb As Boolean, ByVal dtPedido As dsAplicacion.PedidosWebRow, ByVal dtDetallePed As DataTable, Optional ByVal SeriePedidos As String = "A", Optional ByVal NoGenerarNuevo As Boolean = False)
        'Inicializar todas las variables
        InicializarVariables()

        ' Header fields come from the web order row. FechaEntrega is set equal to FechaPedido, and
        ' NPedidoPDA always keeps the row's own NPedido, whatever number the order finally gets.
        With dtPedido
            'Generamos el codigo del pedido
            SeriePedido = SeriePedidos
            NPedidoCliente = .Item("NPedidoCliente")
            ' With NoGenerarNuevo the web row's NPedido is reused as the order number. Otherwise
            ' AsignarCodigo produces a new code from the series (default "A") and the order date.
            If NoGenerarNuevo = True Then
                NPedido = .Item("NPedido")
            Else
                NPedido = AsignarCodigo(SeriePedido, .Item("FechaPedido"))
            End If
            NPedidoPDA = .Item("NPedido")
            Estado = "PENDIENTE"
            FechaPedido = .Item("FechaPedido")
            FechaEntrega = .Item("FechaPedido")
            Observaciones = ""
            IvaXLinea = True
            NCliente = .Item("NCliente")
            ' Descuento, Descuento2, NTipoIva, NTipoRetencion and DescuentoProntoPago get neutral
            ' values here. They are overwritten from the client record below when that record is
            ' found.
            Valorado = True
            Descuento = False
            Descuento2 = False
            NTipoIva = ""
            NTipoRetencion = ""
            DescuentoProntoPago = 0
            NOperario = NOperarioActual
            DireccionEntrega = ""
            TipoCalculoDescuentoComercial = Aplicacion.TipoCalculoDescuentoComercial

            'lo dejamos de esta forma, ya que esta funcionando asi en la aplicacion de la tienda web
            IdPedidoWeb = .Item("IdPedidoWeb")


            Dim NuevoCliente As Boolean
            Dim NTAR As Integer
            ' Any failure inside this block is swallowed by the empty Catch. If their columns
            ' cannot be read, NuevoCliente stays False and NTAR stays 0, and ObservacionesInternas
            ' is left unset if an earlier line failed.
            Try
                ' Both branches clear the copy-sending settings the same way, so NoGenerarNuevo
                ' makes no difference to them.
                If NoGenerarNuevo = True Then
                    EnviarCopiaCliente = False
                    TipoEnvioCopiaCliente = 0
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
                ' NuevoCliente and NTAR are used only later, when choosing which tariff the order
                ' gets.
                NuevoCliente = ExtraeCampo(.Item("NuevoCliente"), False, "dd/MM/yy")
                NTAR = ExtraeCampo(.Item("NTarifa"), 0, "dd/MM/yy")
                ObservacionesInternas = .Item("ObservacionesInternas")
            Catch
            End Try


            ' The clsCliente loaded by NCliente supplies the printing flags and the client's
            ' default order remarks.
            Dim clienteAux As New clsCliente(NCliente)


            'Establecemos si imprimimos o no las observaciones del cliente
            ImprimirObservaciones = clienteAux.ImprimirObservacionesPedido
            CopiarObservacionesAlAlbaran = clienteAux.CopiarObservacionesAlAlbaran

            'Verificamos si el cliente tiene alguna observacion por defecto al hacer el pedido a anexarle
            If clienteAux.ObservacionesPedido <> "" Then
                ' Observaciones was cleared above, so at this point the client's default remarks
                ' become the whole value. The append branch only matters if text was set earlier.
                If Observaciones = "" Then
                    Observaciones = clienteAux.ObservacionesPedido
                Else
                    Observaciones = Observaciones & vbNewLine & clienteAux.ObservacionesPedido
                End If
            End If



            Dim DSclientes As DataSet
            ' Single quotes in NCliente are doubled so the value stays inside the SQL literal. If
            ' no client row comes back, the name, payment, discount, tariff, address and bank
            ' fields all keep their initialised values.
            ConsultaSQL("SELECT Clientes.*, Poblaciones.Nombre AS Poblacion ,Poblaciones.CPostal, Paises.Nombre AS Pais, Provincias.Nombre As Provincia" & _
                           ", FormasPago.Descripcion AS FormaPago FROM Clientes " & _
                           "LEFT OUTER JOIN Poblaciones ON Clientes.NPoblacion = Poblaciones.Codigo  " & _
                           "LEFT OUTER JOIN  Paises ON Poblaciones.NPais = Paises.Codigo  " & _
                           "LEFT OUTER JOIN Provincias ON Paises.Codigo = Provincias.NPais AND Poblaciones.NProvincia = Provincias.Codigo AND Poblaciones.NPais = Provincias.NPais  " & _
                           "LEFT OUTER JOIN FormasPago ON Clientes.CPago = FormasPago.CPago  " & _
                           "WHERE NCliente='" & Replace(CStr(.Item("NCliente")), "'", "''") & "'", DSclientes)
            If DSclientes.Tables(0).Rows.Count > 0 Then
                With DSclientes.Tables(0).Rows(0)
                    NombreCliente = ExtraeCampo(.Item("Nombre"), "", "dd/MM/yy")
                    NombreComercialCliente = ExtraeCampo(.Item("NombreComercial"), "", "dd/MM/yy")
                    NIF = ExtraeCampo(.Item("NIF"), "", "dd/MM/yy")
                    Email = ExtraeCampo(.Item("Email"), "", "dd/MM/yy")
                    Fax = ExtraeCampo(.Item("Fax"), "", "dd/MM/yy")
                    Telefono = ExtraeCampo(.Item("Telefono"), "", "dd/MM/yy")
                    NFormaPago = ExtraeCampo(.Item("CPago"), 0, "dd/MM/yy")
                    TipoFormaPago = ExtraeCampo(.Item("FPago"), 0, "dd/MM/yy")
                    NombreFormaPago = ExtraeCampo(.Item("FormaPago"), "", "dd/MM/yy")
                    ' Each flag is True whenever the client's percentage is non-zero: Dto 5 gives
                    ' True and Dto 0 gives False. The flags are copied onto every detail line
                    ' below.
                    Descuento = IIf(ExtraeCampo(.Item("Dto"), 0, "dd/MM/yy") <> 0, True, False)
                    Descuento2 = IIf(ExtraeCampo(.Item("Dto2"), 0, "dd/MM/yy") <> 0, True, False)
                    NTipoIva = ExtraeCampo(.Item("NIVA"), "", "dd/MM/yy")
                    NTipoRetencion = ExtraeCampo(.Item("NRetencion"), "", "dd/MM/yy")
                    DescuentoProntoPago = ExtraeCampo(.Item("DtoProntoPago"), 0, "dd/MM/yy")
                    ' A new client from the web takes the tariff sent with the order (NTAR), while
                    ' an existing one keeps the tariff stored on its record.
                    ' Aplicacion.FuncionamientoGruposTarifas decides whether that number fills
                    ' NGrupoTarifa or NTarifa, and the other is left untouched.
                    If NuevoCliente Then
                        If Aplicacion.FuncionamientoGruposTarifas Then
                            NGrupoTarifa = NTAR
                        Else
                            NTarifa = NTAR
                        End If
                    Else
                        If Aplicacion.FuncionamientoGruposTarifas Then
                            NGrupoTarifa = ExtraeCampo(.Item("NGrupoTarifa"), 0, "dd/MM/yy")
                        Else
                            NTarifa = ExtraeCampo(.Item("NTarifa"), 0, "dd/MM/yy")
                        End If
                    End If

                    Dim DSCliente2 As New DataSet
                    ' Looks for a delivery address of this client whose Direccion equals
                    ' DireccionEntrega, which is still "" here. Because of the INNER JOINs, the
                    ' address also needs a matching town, country and province row to be found.
                    ConsultaSQL("Select DireccionesEntregaCliente.Nombre, Poblaciones.Nombre AS Poblacion, Poblaciones.CPostal, " & _
                                "Paises.Nombre AS Pais, Provincias.Nombre As Provincia " & _
                                "FROM Poblaciones INNER JOIN  Paises ON Poblaciones.NPais = Paises.Codigo " & _
                                "INNER JOIN Provincias ON Paises.Codigo = Provincias.NPais AND Poblaciones.NProvincia = Provincias.Codigo AND " & _
                                " Poblaciones.NPais = Provincias.NPais INNER JOIN  DireccionesEntregaCliente ON Poblaciones.Codigo = " & _
                                "DireccionesEntregaCliente.NPoblacion " & _
                                "Where DireccionesEntregaCliente.Direccion='" & Replace(DireccionEntrega, "'", "''") & "' and " & _
                                "DireccionesEntregaCliente.NCliente='" & Replace(CStr(dtPedido.Item("NCliente")), "'", "''") & "'", DSCliente2)
                    If DSCliente2.Tables(0).Rows.Count > 0 Then
                        DireccionEnvio = ExtraeCampo(DSCliente2.Tables(0).Rows(0).Item("Nombre"), "", "dd/MM/yy")
                        Poblacion = ExtraeCampo(DSCliente2.Tables(0).Rows(0).Item("Poblacion"), "", "dd/MM/yy")
                        Provincia = ExtraeCampo(DSCliente2.Tables(0).Rows(0).Item("Provincia"), "", "dd/MM/yy")
                        Pais = ExtraeCampo(DSCliente2.Tables(0).Rows(0).Item("Pais"), "", "dd/MM/yy")
                        CPostal = ExtraeCampo(DSCliente2.Tables(0).Rows(0).Item("CPostal"), "", "dd/MM/yy")
                    Else
                        ' Without a matching delivery address, the client's own address, town,
                        ' province, country and postcode are used, and DireccionEnvio stays empty.
                        DireccionEnvio = ""
                        DireccionEntrega = ExtraeCampo(.Item("Direccion"), "", "dd/MM/yy")
                        Poblacion = ExtraeCampo(.Item("Poblacion"), "", "dd/MM/yy")
                        Provincia = ExtraeCampo(.Item("Provincia"), "", "dd/MM/yy")
                        Pais = ExtraeCampo(.Item("Pais"), "", "dd/MM/yy")
                        CPostal = ExtraeCampo(.Item("CPostal"), "", "dd/MM/yy")
                    End If
                End With

                ' Only the first of the client's bank accounts is copied onto the order. With no
                ' accounts, the bank fields keep their initialised values.
                Dim dtCuentasBanco As DataTable = clsCliente.CargarTablaCuentasBancariasCliente(NCliente)

                If dtCuentasBanco.Rows.Count > 0 Then
                    Dim filaCuenta As DataRow = dtCuentasBanco.Rows.Item(0)

                    NCuentaBancaria = ExtraeCampo(filaCuenta.Item("NCuenta"), "", "dd/MM/yy")
                    NombreCuentaBancaria = ExtraeCampo(filaCuenta.Item("Nombre"), "", "dd/MM/yy")
                    IBANCuentaBancaria = ExtraeCampo(filaCuenta.Item("IBAN"), "", "dd/MM/yy")

                    EntidadCuentaBancaria = ExtraeCampo(filaCuenta.Item("Entidad"), "", "dd/MM/yy")
                    OficinaCuentaBancaria = ExtraeCampo(filaCuenta.Item("Oficina"), "", "dd/MM/yy")
                    DCCuentaBancaria = ExtraeCampo(filaCuenta.Item("DC"), "", "dd/MM/yy")
                    CuentaCuentaBancaria = ExtraeCampo(filaCuenta.Item("Cuenta"), "", "dd/MM/yy")
                End If

            End If


        End With

        'REalizamos la carga del detalle del pedido
        dtDetallePedido = New dsAplicacion.DetallePedidoSalidaDataTable

        Dim cont As Integer = 1
        For Each MiDetPed As DataRow In dtDetallePed.Rows

            Dim articulo As New clsDatosArticulo

            ' The article is looked up by exact NArticulo together with the line's size, colour
            ' and the order's client, so client-specific references and barcodes come back in
            ' articulo.
            articulo.CargarDatosDesdeColumna(ExtraeCampo(MiDetPed.Item("NArticulo"), "", "dd/MM/yy"), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, ExtraeCampo(MiDetPed.Item("Talla"), "", "dd/MM/yy"), ExtraeCampo(MiDetPed.Item("Color"), "", "dd/MM/yy"), "", "", ExtraeCampo(dtPedido.Item("NCliente"), "", "dd/MM/yy"), "", "", False, "", "")
            Dim cantidadMedida As Decimal = articulo.CantidadMedidaVentaDefecto

            Dim Precio As Double = 0

            ' Precio is read straight from the column without ExtraeCampo, so each web line must
            ' carry a numeric price.
            Precio = MiDetPed.Item("Precio")

            ' For the lookup above, size and colour fall back to "", but the stored line falls
            ' back to "NINGUNA" and "NINGUNO". The same web price fills every price position
            ' passed here. The discount flags come from the client header, while the tax type and
            ' measure unit come from the article.
            dtDetallePedido.AddDetallePedidoSalidaRow(cont _
                    , articulo.NArticulo _
                    , articulo.Referencia _
                    , ExtraeCampo(MiDetPed.Item("Articulo"), "", "dd/MM/yy") _
                    , ExtraeCampo(MiDetPed.Item("Talla"), "NINGUNA", "dd/MM/yy") _
                    , ExtraeCampo(MiDetPed.Item("Color"), "NINGUNO", "dd/MM/yy") _
                    , ExtraeCampo(MiDetPed.Item("Cantidad"), 0, "dd/MM/yy") _
                    , 0 _
                    , 0 _
                    , 0 _
                    , Precio _
                    , 0 _
                    , 0 _
                    , Descuento _
                    , Descuento2 _
                    , articulo.NIVA _
                    , "" _
                    , articulo.CodBarras _
                    , articulo.CodBarras2 _
                    , articulo.ReferenciaCliente _
                    , articulo.CodBarrasCliente _
                    , articulo.ReferenciaProveedor _
                    , articulo.CodBarrasProveedor _
                    , articulo.NMedidaVentaDefecto _
                    , articulo.CantidadMedidaVentaDefecto _
                    , 0 _
                    , 0 _
                    , "" _
                    , dtPedido.Item("NCliente") _
                    , dtPedido.Item("Cliente") _
                    , dtPedido.Item("FechaPedido") _
                    , 0 _
                    , "" _
                    , "" _
                    , Precio _
                    , 0 _
                    , 0 _
                    , ExtraeCampo(articulo.PrecioEscandallado, 0, "dd/MM/yy") _
                    , Precio _
                    , Precio _
                    , articulo.OfertaActiva _
                    , "")

            ' Totals are recomputed after each line is added and once more after the loop, so they
            ' are calculated even when dtDetallePed has no rows.
            CalcularImportes()

            cont += 1
        Next

        CalcularImportes()

        ' Due dates are generated only after the final totals have been recalculated.
        GenerarVencimientos()

    End Sub


    ''' <summary>
    ''' Each of the NumCopias copies is saved under a new code built from the original's series and
    ''' date. With NumCopias 0 or less nothing is copied, yet the success message still appears.
    ''' </summary>
    Public Shared Sub DuplicarPedido(ByVal NPedido As String, ByVal NumCopias As Integer)
        Dim Errores As String = ""

        For I As Integer = 1 To NumCopias

            Dim objPedCli As New clsPedidoSalida(NPedido)
            objPedCli.NPedidoModificando = "" 'Para que no lo machaque y no genere segundas copias
            objPedCli.NPedido = AsignarCodigo(objPedCli.SeriePedido, objPedCli.FechaPedido)

            ' Once a save fails, Errores is no longer empty, so later iterations still load the
            ' order but skip saving. For example, NumCopias 3 failing at I = 2 reports 1 order
            ' created, and the third copy is never saved.
            If Errores = "" Then
                'Lo guardamos con nuevo código y sin documento de impresión
                If Not objPedCli.Guardar(Errores, False, True) Then
                    MsgBox("Ha habido algun problema creando los duplicados, se han creado " & (I - 1) & " pedidos correctamente, reviselos por preservar la integridad de los datos." & vbNewLine & Errores, MsgBoxStyle.Exclamation)
                End If
            End If

        Next

        ' The success message is shown only when every save left Errores empty.
        If Errores = "" Then
            MsgBox("Pedidos duplicados correctamente.")
        End If


    End Sub


End Class
