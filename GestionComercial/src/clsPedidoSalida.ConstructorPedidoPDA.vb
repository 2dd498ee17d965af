Imports GestionComercial.ModuloComun
Imports GestionComercial.ModuloEmpresa

Partial Public Class clsPedidoSalida

#Region " Constructores "

    ''' <summary>
    ''' Función constructor de la clase
    ''' </summary>
    ''' <param name="SeriePedidos">Código de la serie a la que pertenecerá el pedido de salida</param>
    ''' <remarks>Código de la serie opcional, en caso de que el pedido creado esté destinado a un grupo de pedidos que se eligirán posteriormente, en este caso devolvería el número del pedido vacío</remarks>
    Public Sub New(ByVal dsXMLPedidoPDA As DataSet, Optional ByVal SeriePedidos As String = "A", Optional ByVal NoGenerarNuevo As Boolean = False)

        ' Runs first so every field has its starting value before the device data overwrites some
        ' of them.
        InicializarVariables()

        ' Only the first row of the "Pedidos" table is read, so an empty table throws here.
        Dim drPedido As DataRow = dsXMLPedidoPDA.Tables("Pedidos").Rows(0)

        SeriePedido = SeriePedidos
        NPedidoCliente = ExtraeCampo(drPedido("NPedidoCliente"), , "dd/MM/yy")

        ' When a new number is not wanted, the device's own order number is kept. Otherwise a new
        ' one is assigned from the series and the order date. CDate throws if FechaPedido is
        ' missing or cannot be read as a date.
        If NoGenerarNuevo Then
            NPedido = ExtraeCampo(drPedido("NPedido"), , "dd/MM/yy")
        Else
            NPedido = AsignarCodigo(SeriePedido, CDate(drPedido("FechaPedido")))
        End If
        ' Holds the device number in both cases, so the order can always be traced back to the
        ' handheld.
        NPedidoPDA = ExtraeCampo(drPedido("NPedido"), , "dd/MM/yy")

        ' Every order built from a device starts as pending, whatever the device sent.
        Estado = "PENDIENTE"

        FechaPedido = ExtraeCampo(drPedido("FechaPedido"), , "dd/MM/yy")



        FechaEntrega = ExtraeCampo(drPedido("FechaEntrega"), , "dd/MM/yy")


        Observaciones = ExtraeCampo(drPedido("Observaciones"), , "dd/MM/yy")

        IvaXLinea = ExtraeCampo(drPedido("IVAXLinea"), , "dd/MM/yy")
        NCliente = ExtraeCampo(drPedido("NCliente"), , "dd/MM/yy")

        Valorado = ExtraeCampo(drPedido("Valorado"), , "dd/MM/yy")
        Descuento = ExtraeCampo(drPedido("Descuento"), , "dd/MM/yy")
        Descuento2 = ExtraeCampo(drPedido("Descuento2"), , "dd/MM/yy")
        ' The tax type, retention type and prompt-payment discount read here stay in force only if
        ' the customer row is not found. Otherwise they are replaced by the customer's values
        ' further down.
        NTipoIva = ExtraeCampo(drPedido("TipoIVA"), , "dd/MM/yy")
        NTipoRetencion = ExtraeCampo(drPedido("TipoRetencion"), , "dd/MM/yy")
        DescuentoProntoPago = ExtraeCampo(drPedido("DtoPPago"), , "dd/MM/yy")
        NOperario = ExtraeCampo(drPedido("NOperario"), , "dd/MM/yy")
        DireccionEntrega = ExtraeCampo(drPedido("DireccionEntrega"), , "dd/MM/yy")

        TipoCalculoDescuentoComercial = ExtraeCampo(drPedido("TipoCalculoDescuentoComercial"), , "dd/MM/yy")

        Dim NuevoCliente As Boolean
        Dim NTarifaPedido As Integer

        ' A failure in this block, such as a column absent from the device file, is swallowed. Any
        ' fields after the failing line keep their earlier values, and NuevoCliente and
        ' NTarifaPedido stay at False and 0.
        Try
            If NoGenerarNuevo Then
                ' Reusing the device number turns off every copy sending, whatever the device
                ' asked for.
                EnviarCopiaCliente = False
                TipoEnvioCopiaCliente = 0
                EmailEnvioCliente = ""
                FaxEnvioCliente = ""
                EnviarCopiaRepresentante = False
            Else
                EnviarCopiaCliente = ExtraeCampo(drPedido("EnviarCopiaCliente"), , "dd/MM/yy")
                TipoEnvioCopiaCliente = ExtraeCampo(drPedido("TipoEnvio"), , "dd/MM/yy")
                EmailEnvioCliente = ExtraeCampo(drPedido("EmailEnvioCliente"), , "dd/MM/yy")
                FaxEnvioCliente = ExtraeCampo(drPedido("FaxEnvioCliente"), , "dd/MM/yy")
                EnviarCopiaRepresentante = ExtraeCampo(drPedido("EnviarCopiaRepresentante"), , "dd/MM/yy")
            End If

            NuevoCliente = ExtraeCampo(drPedido("NuevoCliente"), False, "dd/MM/yy")
            NTarifaPedido = ExtraeCampo(drPedido("NTarifa"), 0, "dd/MM/yy")
            ObservacionesInternas = ExtraeCampo(drPedido("ObservacionesInternas"), , "dd/MM/yy")

        Catch ex As Exception

        End Try

        ' ahora que hemos guardado la tarifa original de entrada
        ' leemos el cliente
        ' y si en el cliente tiene observaciones para pedidos
        ' se la agregamos sin poner inmediatamente la tarifa del cliente 
        ' que permanecerá oculta y se aplicará al generar la factura

        Dim oCliente As New clsCliente(NCliente)


        ImprimirObservaciones = oCliente.ImprimirObservacionesPedido
        CopiarObservacionesAlAlbaran = oCliente.CopiarObservacionesAlAlbaran

        ' The customer's order notes go after the device notes, on a new line, and are never the
        ' only text when the device sent some.
        If oCliente.ObservacionesPedido <> "" Then
            If Observaciones = "" Then
                Observaciones = oCliente.ObservacionesPedido
            Else
                Observaciones = Observaciones & ControlChars.NewLine & oCliente.ObservacionesPedido
            End If
        End If

        Dim dsLectura As DataSet

        ' The retention name is first looked up from the type the device sent, and again below when
        ' the customer's type replaces it. Single quotes are doubled so a quote in the value stays
        ' inside the SQL literal.
        ConsultaSQL("SELECT * FROM TiposRetencion WHERE NRetencion='" & Replace(Convert.ToString(ExtraeCampo(drPedido("TipoRetencion"), , "dd/MM/yy")), "'", "''") & "'", dsLectura)
        If dsLectura.Tables(0).Rows.Count > 0 Then
            NombreTipoRetencion = ExtraeCampo(dsLectura.Tables(0).Rows(0)("Nombre"), , "dd/MM/yy")
        End If

        ' Operators live in the main database, named through BasePrincipal. NRepresentante is left
        ' unchanged when no operator matches.
        ConsultaSQL("SELECT * FROM  " & BasePrincipal & "..Operarios WHERE NOperario='" & Replace(Convert.ToString(drPedido("NOperario")), "'", "''") & "'", dsLectura)
        If dsLectura.Tables(0).Rows.Count > 0 Then
            NRepresentante = ExtraeCampo(dsLectura.Tables(0).Rows(0)("NRepresentante"), , "dd/MM/yy")
        End If

        'Leemos los datos del cliente
        'Añadimos la conexión del cliente con las direcciones de entrega
        ConsultaSQL("SELECT Clientes.*, Poblaciones.Nombre AS Poblacion ,Poblaciones.CPostal, Paises.Nombre AS Pais, Provincias.Nombre As Provincia, FormasPago.Descripcion AS FormaPago FROM Clientes LEFT OUTER JOIN Poblaciones ON Clientes.NPoblacion = Poblaciones.Codigo " &
                    " LEFT OUTER JOIN  Paises ON Poblaciones.NPais = Paises.Codigo " &
                    " LEFT OUTER JOIN Provincias ON Paises.Codigo = Provincias.NPais AND Poblaciones.NProvincia = Provincias.Codigo AND Poblaciones.NPais = Provincias.NPais " &
                    " LEFT OUTER JOIN FormasPago ON Clientes.CPago = FormasPago.CPago " &
                    " WHERE NCliente='" & Replace(Convert.ToString(drPedido("NCliente")), "'", "''") & "'", dsLectura)

        ' With no customer row, none of the customer, payment, tariff, address or bank data below
        ' is set.
        If dsLectura.Tables(0).Rows.Count > 0 Then
            NombreCliente = ExtraeCampo(dsLectura.Tables(0).Rows(0)("Nombre"), , "dd/MM/yy")
            NombreComercialCliente = ExtraeCampo(dsLectura.Tables(0).Rows(0)("NombreComercial"), , "dd/MM/yy")
            NIF = ExtraeCampo(dsLectura.Tables(0).Rows(0)("NIF"), , "dd/MM/yy")
            Email = ExtraeCampo(dsLectura.Tables(0).Rows(0)("Email"), , "dd/MM/yy")
            Fax = ExtraeCampo(dsLectura.Tables(0).Rows(0)("Fax"), , "dd/MM/yy")
            Telefono = ExtraeCampo(dsLectura.Tables(0).Rows(0)("Telefono"), , "dd/MM/yy")
            NFormaPago = ExtraeCampo(dsLectura.Tables(0).Rows(0)("CPago"), 0, "dd/MM/yy")
            'Incorporamos el cálculo del tipo de forma de pago
            TipoFormaPago = ExtraeCampo(dsLectura.Tables(0).Rows(0)("FPago"), 0, "dd/MM/yy")
            NombreFormaPago = ExtraeCampo(dsLectura.Tables(0).Rows(0)("FormaPago"), , "dd/MM/yy")
            NTipoIva = ExtraeCampo(dsLectura.Tables(0).Rows(0)("NIVA"), , "dd/MM/yy")
            NTipoRetencion = ExtraeCampo(dsLectura.Tables(0).Rows(0)("NRetencion"), , "dd/MM/yy")
            Dim dsRetencion As New DataSet
            ConsultaSQL("SELECT * FROM TiposRetencion WHERE NRetencion='" & Replace(NTipoRetencion, "'", "''") & "'", dsRetencion)
            If dsRetencion.Tables(0).Rows.Count > 0 Then
                NombreTipoRetencion = ExtraeCampo(dsRetencion.Tables(0).Rows(0)("Nombre"), , "dd/MM/yy")
            Else
                NombreTipoRetencion = ""
            End If
            DescuentoProntoPago = ExtraeCampo(dsLectura.Tables(0).Rows(0)("DtoProntoPago"), 0, "dd/MM/yy")

            ' For a customer flagged as new, the tariff sent with the order is used; otherwise the
            ' customer's own. Only one of NGrupoTarifa or NTarifa is set, depending on
            ' FuncionamientoGruposTarifas.
            If NuevoCliente Then
                If Aplicacion.FuncionamientoGruposTarifas Then
                    NGrupoTarifa = NTarifaPedido
                Else
                    NTarifa = NTarifaPedido
                End If
            Else
                If Aplicacion.FuncionamientoGruposTarifas Then
                    NGrupoTarifa = ExtraeCampo(dsLectura.Tables(0).Rows(0)("NGrupoTarifa"), 0, "dd/MM/yy")
                Else
                    NTarifa = ExtraeCampo(dsLectura.Tables(0).Rows(0)("NTarifa"), 0, "dd/MM/yy")
                End If
            End If

            'Leemos la Dirección de Entrega que coincida con la seleccionada en el objeto, de lo contrario tomámos la propia del cliente
            Dim dsDireccion As New DataSet
            ' The delivery address must match the address text exactly for this customer. Because
            ' the joins are INNER, an address whose town has no matching country or province is
            ' not found, and the customer's own address is used instead.
            ConsultaSQL("Select DireccionesEntregaCliente.Nombre, Poblaciones.Nombre AS Poblacion, Poblaciones.CPostal, Paises.Nombre AS Pais, Provincias.Nombre As Provincia " &
                    "FROM Poblaciones INNER JOIN  Paises ON " &
                    "Poblaciones.NPais = Paises.Codigo " &
                    "INNER JOIN Provincias ON " &
                    "Paises.Codigo = Provincias.NPais AND Poblaciones.NProvincia = Provincias.Codigo AND  " &
                    "Poblaciones.NPais = Provincias.NPais " &
                    "INNER JOIN  DireccionesEntregaCliente ON " &
                    "Poblaciones.Codigo = DireccionesEntregaCliente.NPoblacion " &
                    "Where DireccionesEntregaCliente.Direccion='" & Replace(DireccionEntrega, "'", "''") & "' and DireccionesEntregaCliente.NCliente='" & Replace(Convert.ToString(drPedido("NCliente")), "'", "''") & "'", dsDireccion)
            If dsDireccion.Tables(0).Rows.Count > 0 Then 'Existe una Direccion de Entrega
                DireccionEnvio = ExtraeCampo(dsDireccion.Tables(0).Rows(0)("Nombre"), , "dd/MM/yy")
                Poblacion = ExtraeCampo(dsDireccion.Tables(0).Rows(0)("Poblacion"), , "dd/MM/yy")
                Provincia = ExtraeCampo(dsDireccion.Tables(0).Rows(0)("Provincia"), , "dd/MM/yy")
                Pais = ExtraeCampo(dsDireccion.Tables(0).Rows(0)("Pais"), , "dd/MM/yy")
                CPostal = ExtraeCampo(dsDireccion.Tables(0).Rows(0)("CPostal"), , "dd/MM/yy")
            Else 'No existe una Direccion de Entrega
                DireccionEnvio = ""
                ' In this fallback DireccionEntrega is replaced by the customer's address and
                ' DireccionEnvio is left empty.
                DireccionEntrega = ExtraeCampo(dsLectura.Tables(0).Rows(0)("Direccion"), , "dd/MM/yy")
                Poblacion = ExtraeCampo(dsLectura.Tables(0).Rows(0)("Poblacion"), , "dd/MM/yy")
                Provincia = ExtraeCampo(dsLectura.Tables(0).Rows(0)("Provincia"), , "dd/MM/yy")
                Pais = ExtraeCampo(dsLectura.Tables(0).Rows(0)("Pais"), , "dd/MM/yy")
                CPostal = ExtraeCampo(dsLectura.Tables(0).Rows(0)("CPostal"), , "dd/MM/yy")
            End If

            'Obtener la cuenta bancaria del cliente
            Dim drCuenta As DataRow
            Dim dtCuentas As DataTable = clsCliente.CargarTablaCuentasBancariasCliente(NCliente)

            ' Only the first bank account returned is copied; with none, the bank fields keep
            ' their earlier values.
            If dtCuentas.Rows.Count > 0 Then
                drCuenta = dtCuentas.Rows(0)
                NCuentaBancaria = ExtraeCampo(drCuenta("NCuenta"), , "dd/MM/yy")
                NombreCuentaBancaria = ExtraeCampo(drCuenta("Nombre"), , "dd/MM/yy")
                IBANCuentaBancaria = ExtraeCampo(drCuenta("IBAN"), , "dd/MM/yy")
                EntidadCuentaBancaria = ExtraeCampo(drCuenta("Entidad"), , "dd/MM/yy")
                OficinaCuentaBancaria = ExtraeCampo(drCuenta("Oficina"), , "dd/MM/yy")
                DCCuentaBancaria = ExtraeCampo(drCuenta("DC"), , "dd/MM/yy")
                CuentaCuentaBancaria = ExtraeCampo(drCuenta("Cuenta"), , "dd/MM/yy")
            End If
        End If

        ' A fresh table is created, so each construction starts with no lines.
        dtDetallePedido = New dsAplicacion.DetallePedidoSalidaDataTable

        Dim dRowNuevaLinea As dsAplicacion.DetallePedidoSalidaRow

        For Each dr As DataRow In dsXMLPedidoPDA.Tables("ArticulosPedidos").Rows

            ' cargamos los datos del artículo
            Dim oArt As New clsDatosArticulo()

            ' no usamos CargarDatos porque necesitamos cargar entrando por el código de barras del artículo
            oArt.CargarDatosDesdeColumna(ExtraeCampo(dr("NArticulo"), , "dd/MM/yy"), clsDatosArticulo.ColumnasDatos.NArticulo, clsDatosArticulo.TiposBusquedas.Identica, ExtraeCampo(dr("Talla"), , "dd/MM/yy"), ExtraeCampo(dr("Color"), , "dd/MM/yy"), ExtraeCampo(dr("NMedida"), , "dd/MM/yy"), , ExtraeCampo(drPedido("NCliente"), , "dd/MM/yy"))

            ' A missing CantidadMedida becomes 0, which makes the tariff and offer prices in the
            ' branch below 0 as well.
            Dim nCantidadMedida As Decimal = ExtraeCampo(dr("CantidadMedida"), 0, "dd/MM/yy")
            'ya CargarDatos calcula los precios de oferta y sin oferta, y el estado de la oferta 
            'Si el Datatable no tiene la columna PrecioTarifa suponemos que es porque no existe la columna de precios de tarifa y traemos el precio proveniente de GestionComercial.
            If Not dsXMLPedidoPDA.Tables("ArticulosPedidos").Columns.Contains("PrecioTarifa") Then
                dRowNuevaLinea = dtDetallePedido.AddDetallePedidoSalidaRow(ExtraeCampo(dr("NConcepto"), 1, "dd/MM/yy") - 1, ExtraeCampo(dr("NArticulo"), 0, "dd/MM/yy"), ExtraeCampo(dr("Referencia"), , "dd/MM/yy"), ExtraeCampo(dr("Concepto"), , "dd/MM/yy"), ExtraeCampo(dr("Talla"), "NINGUNA", "dd/MM/yy"), ExtraeCampo(dr("Color"), "NINGUNO", "dd/MM/yy"), ExtraeCampo(dr("Cantidad"), 0, "dd/MM/yy"), 0, 0, 0, ExtraeCampo(dr("Precio"), 0, "dd/MM/yy"), ExtraeCampo(dr("Importe"), 0, "dd/MM/yy"), 0, ExtraeCampo(dr("Dto"), 0, "dd/MM/yy"), ExtraeCampo(dr("Dto2"), 0, "dd/MM/yy"), Me.NTipoIva, "", oArt.CodBarras, oArt.CodBarras2, oArt.ReferenciaCliente, oArt.CodBarrasCliente, oArt.ReferenciaProveedor, oArt.CodBarrasProveedor, ExtraeCampo(dr("NMedida"), , "dd/MM/yy"), nCantidadMedida, 0, 0, "", drPedido("NCliente"), drPedido("Cliente"), CDate(drPedido("FechaPedido")), 0, "", "", ExtraeCampo(dr("Precio"), 0, "dd/MM/yy"), ExtraeCampo(dr("Importe"), 0, "dd/MM/yy"), 0, ExtraeCampo(oArt.PrecioEscandallado, 0, "dd/MM/yy"), oArt.PrecioVentaSinOferta * nCantidadMedida, oArt.PrecioVentaOferta * nCantidadMedida, oArt.OfertaActiva, "")
            Else 'Si que hay columna PrecioTarifa recuperamos todos los datos del DataTable
                ' With the PrecioTarifa column present, the tariff price, offer price and offer
                ' flag are taken as the device sent them. They are not multiplied by
                ' CantidadMedida.
                dRowNuevaLinea = dtDetallePedido.AddDetallePedidoSalidaRow(
                                                ExtraeCampo(dr("NConcepto"), 1, "dd/MM/yy") - 1,
                                                ExtraeCampo(dr("NArticulo"), 0, "dd/MM/yy"),
                                                ExtraeCampo(dr("Referencia"), , "dd/MM/yy"),
                                                ExtraeCampo(dr("Concepto"), , "dd/MM/yy"),
                                                ExtraeCampo(dr("Talla"), "NINGUNA", "dd/MM/yy"),
                                                ExtraeCampo(dr("Color"), "NINGUNO", "dd/MM/yy"),
                                                ExtraeCampo(dr("Cantidad"), 0, "dd/MM/yy"),
                                                0,
                                                0,
                                                0,
                                                ExtraeCampo(dr("Precio"), 0, "dd/MM/yy"),
                                                ExtraeCampo(dr("Importe"), 0, "dd/MM/yy"),
                                                0,
                                                ExtraeCampo(dr("Dto"), 0, "dd/MM/yy"),
                                                ExtraeCampo(dr("Dto2"), 0, "dd/MM/yy"),
                                                Me.NTipoIva,
                                                "",
                                                oArt.CodBarras,
                                                oArt.CodBarras2,
                                                oArt.ReferenciaCliente,
                                                oArt.CodBarrasCliente,
                                                oArt.ReferenciaProveedor,
                                                oArt.CodBarrasProveedor,
                                                ExtraeCampo(dr("NMedida"), , "dd/MM/yy"),
                                                nCantidadMedida,
                                                0,
                                                0,
                                                "",
                                                drPedido("NCliente"),
                                                drPedido("Cliente"),
                                                CDate(drPedido("FechaPedido")),
                                                0,
                                                "",
                                                "",
                                                ExtraeCampo(dr("Precio"), 0, "dd/MM/yy"),
                                                ExtraeCampo(dr("Importe"), 0, "dd/MM/yy"),
                                                0,
                                                ExtraeCampo(oArt.PrecioEscandallado, 0, "dd/MM/yy"),
                                                ExtraeCampo(dr("PrecioTarifa"), 0, "dd/MM/yy"),
                                                ExtraeCampo(dr("PrecioOferta"), 0, "dd/MM/yy"),
                                                ExtraeCampo(dr("OfertaActiva"), 0, "dd/MM/yy"),
                                                "")
            End If

            ' la comisión la sacamos de la fila que acabamos de crear
            ' recogemos los datos que necesita la función, que es para calcular el precio neto, pero que tenemos en la fila
            ActualizarComisionFila(dRowNuevaLinea, NCliente, Descuento, Descuento2, DescuentoProntoPago, TipoCalculoDescuentoComercial, -1)


        Next

        ' calcula los importes y carga el datatable de vencimientos
        'Se carga en el New por si se Lee el Pedido desde Base de
        'Datos o se crea uno nuevo desde algun Presupuesto
        CalcularImportes()
        ' Runs after CalcularImportes, so the due dates are built once the totals have been worked
        ' out.
        GenerarVencimientos()
        'A partir de aqui ya existe un pedido valido

    End Sub


#End Region

End Class
