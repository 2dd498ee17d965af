' Builds and outputs the printed version of a customer order, plus two small helpers for a
' permission check and for opening the order form. Imprimir loads the order through
' clsPedidoSalida and runs lookups for customer, tax and series data. It copies the header, detail
' lines, tax summary and due dates into a DataSetImp. It then picks a report layout, either a
' stored design from clsDiseñosImpresion or one of the built-in report classes, binds the dataset
' to it, and previews, prints or exports it before closing it. The language is settled before the
' detail lines are added, and it decides whether English article, size and color names are looked
' up line by line.
Partial Public Class clsPedidoSalida

#Region "Imprimir Pedido Salida"

    ''' <summary>
    ''' Parameter NDiseño chooses the layout source: "0" takes the customer's assigned design, any
    ''' other non-empty value is used as given, and an empty string falls through to the built-in
    ''' report classes. In every case a series with ForzarDiseno and OcultarSerie both set can
    ''' replace it.
    ''' </summary>
    Public Shared Sub Imprimir(ByVal NPedido As String, ByVal español As Boolean, ByVal Valorado As Boolean, ByVal NDiseño As String, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False, Optional ByVal ParametrosImpresion As System.Drawing.Printing.PrinterSettings = Nothing, Optional ByVal Exportar As Boolean = False, Optional ByVal TipoExportacion As CrystalDecisions.Shared.ExportFormatType = CrystalDecisions.Shared.ExportFormatType.PortableDocFormat, Optional ByVal ImprimirCantidadPendienteServir As Boolean = False, Optional ByVal CarpetaExportacion As String = "")

        Dim NombreIngles As String

        Dim Color As String
        Dim Talla As String

        ' GetTempPath already ends in a separator, but a caller-supplied folder gets one appended.
        ' For example, a folder "Salida" and order P-15 export to "Salida\Pedido P-15" plus the
        ' format suffix, so callers should pass the folder without a trailing backslash.
        If CarpetaExportacion = "" Then
            CarpetaExportacion = System.IO.Path.GetTempPath
        Else
            CarpetaExportacion += "\"
        End If

        ' The loaded order supplies every header value, the detail, tax and due-date tables and
        ' the series used further down.
        Dim objPedidoSalida As New clsPedidoSalida(NPedido)

        Dim DatosPedido As New DataSetImp
        Dim dtConsulta As New DataSet
        Dim dtDisenyo As New DataSet

        CargarDatosEmpresa(DatosPedido, False, RotateFlipType.RotateNoneFlipNone, 2500, 420)
        ' Every later read of dtConsulta.Tables(0).Rows(0) depends on this query returning a row,
        ' so the order number must exist in Pedidos. The LEFT OUTER JOINs keep that row even when
        ' the customer, retention type or IVA type is missing.
        ConsultaSQL("SELECT Clientes.web,Clientes.Telefono,Clientes.NDiseño,Clientes.CodContable, TiposRetencion.Valor AS ValorRetenc , TiposIVA.Valor as ValorI, TiposIVA.ValorRecargo AS ValorRec " & _
                 " FROM Pedidos LEFT OUTER JOIN Clientes ON Pedidos.NCliente = Clientes.NCliente LEFT OUTER JOIN " & _
                 " TiposRetencion ON Pedidos.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN " & _
                 " TiposIVA ON TiposIVA.NIVA = Pedidos.TipoIva " & _
                 " WHERE Pedidos.NPedido='" & Replace(NPedido, "'", "''") & "'", dtConsulta)

        'comprobamos si el cliente tiene algún diseño asignado
        If NDiseño = "0" Then
            ' Only this branch reads the customer's design. It leaves español as the caller passed
            ' it, because the English flag is checked only for an explicitly given design.
            NDiseño = ExtraeCampo(dtConsulta.Tables(0).Rows(0).Item("NDiseño"), "", "dd/MM/yy")

        ElseIf NDiseño <> "" Then
            'obtenemos si el diseño esta marcado por defecto para sacarlo el efecto en inglés
            ConsultaSQL("SELECT NDiseño,Nombre,Ingles FROM DiseñosImpresiones Where NDiseño='" & Replace(NDiseño, "'", "''") & "'", dtDisenyo)
            ' When the requested design is not found, the language passed by the caller is kept.
            If dtDisenyo.Tables(0).Rows.Count > 0 Then
                Dim DisenyoIngles As Boolean = ExtraeCampo(dtDisenyo.Tables(0).Rows(0).Item("Ingles"), False, "dd/MM/yy")
                If DisenyoIngles = True Then
                    español = False
                Else
                    español = True
                End If

            End If

        End If


        'Rellenamos la información del representante.
        Dim objRepresentante As New clsRepresentante(objPedidoSalida.NRepresentante)

        ' IVA amount and retention are filled only when NDivisa is 0 and are zero for any other
        ' currency. The payment name becomes "Contado" unless the type is FormaPago, the title
        ' switches between "PEDIDO" and "ORDER", and FechaEntrega is passed in two positions.
        DatosPedido.Factura.AddFacturaRow(NPedido, _
            objPedidoSalida.NCliente, _
            objPedidoSalida.DatosImpresionCliente, _
            objPedidoSalida.NIF, _
            objPedidoSalida.DireccionEntrega, _
            objPedidoSalida.CPostal, _
            objPedidoSalida.Poblacion, _
            objPedidoSalida.Provincia, _
            objPedidoSalida.Pais, _
            objPedidoSalida.FechaPedido, _
            objPedidoSalida.BaseImponibleDivisa, _
            CDbl(ExtraeCampo(dtConsulta.Tables(0).Rows(0).Item("ValorI"), 0, "dd/MM/yy")), _
            IIf(objPedidoSalida.NDivisa = 0, objPedidoSalida.ImporteIva, 0), _
            objPedidoSalida.TotalDivisa, _
            objPedidoSalida.TipoFormaPago, _
            objPedidoSalida.NFormaPago, _
            IIf(objPedidoSalida.TipoFormaPago = TiposFormasPago.FormaPago, objPedidoSalida.NombreFormaPago, "Contado"), _
            "", "", "", "", _
            IIf(objPedidoSalida.ImprimirObservaciones, objPedidoSalida.Observaciones, ""), _
            objPedidoSalida.DescuentoProntoPago, _
            objPedidoSalida.ImporteDescuentoProntoPagoDivisa, _
            "", "", _
            IIf(objPedidoSalida.NDivisa = 0, CDbl(ExtraeCampo(dtConsulta.Tables(0).Rows(0).Item("ValorRetenc"), 0, "dd/MM/yy")), 0), _
            IIf(objPedidoSalida.NDivisa = 0, objPedidoSalida.ImporteRetencion, 0), _
            CDbl(ExtraeCampo(dtConsulta.Tables(0).Rows(0).Item("ValorRec"), 0, "dd/MM/yy")), _
            objPedidoSalida.ImporteRecargo.ToString("0.00"), _
            ExtraeCampo(dtConsulta.Tables(0).Rows(0).Item("CodContable"), "", "dd/MM/yy"), _
            IIf(español, "PEDIDO", "ORDER"), "", "", "", _
            objPedidoSalida.SimboloDivisa, objPedidoSalida.FechaEntrega, _
            objRepresentante.Web, ExtraeCampo(dtConsulta.Tables(0).Rows(0).Item("Telefono"), 0, "dd/MM/yy"), _
            objPedidoSalida.FechaEntrega, objPedidoSalida.NPedidoCliente, objPedidoSalida.NombreTransportista, _
            "", "", "", "", objPedidoSalida.Telefono, objPedidoSalida.Fax, ExtraeCampo(dtConsulta.Tables(0).Rows(0).Item("web"), "", "dd/MM/yy"))

        ' Zero-based line counter, increased once per detail row at the end of the loop whichever
        ' language branch runs.
        Dim linea As Long = 0
        'Detalle del pedido
        Dim dtArticulo As New DataSet
        For Each rowDetPed As dsAplicacion.DetallePedidoSalidaRow In objPedidoSalida.dtDetallePedido

            ' The placeholder values "NINGUNA" and "NINGUNO" print as blank. Because the English
            ' branch tests these blanked values, it skips the lookup for articles without a real
            ' size or color.
            Talla = IIf(rowDetPed.Talla = "NINGUNA", "", rowDetPed.Talla)
            Color = IIf(rowDetPed.Color = "NINGUNO", "", rowDetPed.Color)

            ' If a pending quantity is requested and nothing is pending, the line is still
            ' printed, with quantity 0.
            Dim CantAImprimir As Decimal = 0

            ' Pending quantity works for both signs. Cantidad 10 with 4 served prints 6, but with
            ' 12 served it prints 0. Cantidad -5 with -2 served prints -3, and with -5 served it
            ' prints 0.
            If ImprimirCantidadPendienteServir Then
                'Como la cantidad puede ser negativa, comprobamos si está inicializada (es mayor), o si esta solicitado negativo (es menor).
                If (rowDetPed.Cantidad > rowDetPed.CantidadServida And rowDetPed.Cantidad >= 0) Or _
                   (rowDetPed.Cantidad < rowDetPed.CantidadServida And rowDetPed.Cantidad < 0) Then
                    CantAImprimir = rowDetPed.Cantidad - rowDetPed.CantidadServida
                End If
            Else
                CantAImprimir = rowDetPed.Cantidad
            End If

            'solo se cargan datos en inglés si esta permitido en la configuracion de diseños de impresion 
            If español = True Then
                ' The total passed near the end is (Precio plus the value ObtenerTasasLinea gives
                ' for the line's NConcepto) times the printed quantity. For example, price 2.50,
                ' tax 0.10 and quantity 4 give 10.40. It uses Precio, not PrecioDivisa, and the
                ' discounts here are passed unformatted.
                DatosPedido.DetalleFactura.AddDetalleFacturaRow(linea, CantAImprimir, 0, rowDetPed.Concepto, rowDetPed.CodBarras, "", Color, Talla, _
                                    IIf(rowDetPed.PrecioDivisa = 0, "", Format(rowDetPed.PrecioDivisa, Aplicacion.Decimales.DecimVenta)), _
                                    rowDetPed.Dto, rowDetPed.Dto2, _
                                    IIf(rowDetPed.ImporteDivisa = 0, "", Format(rowDetPed.ImporteDivisa, Aplicacion.Decimales.DecimVenta)), "", rowDetPed.Referencia, objPedidoSalida.ImporteDivisa, "", _
                                    rowDetPed.NMedida, rowDetPed.CodBarras, rowDetPed.CodBarras2, rowDetPed.ReferenciaCliente, rowDetPed.CodBarrasCliente, _
                                    rowDetPed.ReferenciaCliente, rowDetPed.ReferenciaProveedor, rowDetPed.CodBarrasProveedor, _
                                   (rowDetPed.Precio + ObtenerTasasLinea(objPedidoSalida.dtTasas, rowDetPed.NConcepto)) * CantAImprimir, rowDetPed.NArticulo, "", ObtenerTasasLinea(objPedidoSalida.dtTasas, rowDetPed.NConcepto), ObtenerNombreTasasLinea(objPedidoSalida.dtTasas, rowDetPed.NConcepto))

            Else ' en caso de querer imprimir los datos en inglés de articulos, talla, color
                ' The query filters on the original rowDetPed Color and Talla, not on the blanked
                ' copies, so it matches the placeholder rows as stored.
                If Talla <> "" Or Color <> "" Then
                    ConsultaSQL("SELECT Articulos.NombreIngles, Colores.ColorIngles, Tallas.TallaIngles " & _
                        "FROM Articulos LEFT OUTER JOIN " & _
                        " Tallas ON Articulos.NGrupoTallas = Tallas.NGrupoTallas LEFT OUTER JOIN " & _
                        " Colores ON Articulos.NGrupoColores = Colores.NGrupoColores " & _
                        "WHERE (Articulos.NArticulo = '" & rowDetPed.NArticulo.ToString & "') and ISNULL(Colores.Color,'')='" & Replace(rowDetPed.Color, "'", "''") & "' and ISNULL(Tallas.Talla,'')='" & Replace(rowDetPed.Talla, "'", "''") & "'", dtArticulo)

                    ' If no article, size and color combination matches, the size and color print
                    ' blank even though the line has them, and the description falls back to the
                    ' Spanish concept.
                    If dtArticulo.Tables(0).Rows.Count > 0 Then
                        NombreIngles = ExtraeCampo(dtArticulo.Tables(0).Rows(0).Item("NombreIngles"), "", "dd/MM/yy")
                        Talla = IIf(rowDetPed.Talla = "NINGUNA", "", ExtraeCampo(dtArticulo.Tables(0).Rows(0).Item("TallaIngles"), "", "dd/MM/yy"))
                        Color = IIf(rowDetPed.Color = "NINGUNO", "", ExtraeCampo(dtArticulo.Tables(0).Rows(0).Item("ColorIngles"), "", "dd/MM/yy"))
                    Else
                        NombreIngles = ""
                        Talla = ""
                        Color = ""
                    End If
                Else 'si no tiene articulo, talla y color compuesto no es necesario buscarlos en inglés
                    NombreIngles = ""
                    Talla = ""
                    Color = ""
                End If

                ' An empty NombreIngles makes the line keep rowDetPed.Concepto. Unlike the Spanish
                ' branch, both discounts are formatted with the sales decimals here.
                DatosPedido.DetalleFactura.AddDetalleFacturaRow(linea, CantAImprimir, 0, IIf(NombreIngles = "", rowDetPed.Concepto, NombreIngles), rowDetPed.CodBarras, "", Color, Talla, _
                                                              IIf(rowDetPed.PrecioDivisa = 0, "", Format(rowDetPed.PrecioDivisa, Aplicacion.Decimales.DecimVenta)), _
                                                              Format(rowDetPed.Dto, Aplicacion.Decimales.DecimVenta), _
                                                              Format(rowDetPed.Dto2, Aplicacion.Decimales.DecimVenta), _
                                                              IIf(rowDetPed.ImporteDivisa = 0, "", Format(rowDetPed.ImporteDivisa, Aplicacion.Decimales.DecimVenta)), "", rowDetPed.Referencia, objPedidoSalida.ImporteDivisa, "", rowDetPed.NMedida, rowDetPed.CodBarras, rowDetPed.CodBarras2, rowDetPed.ReferenciaCliente, rowDetPed.CodBarrasCliente, rowDetPed.ReferenciaCliente, rowDetPed.ReferenciaProveedor, rowDetPed.CodBarrasProveedor, (rowDetPed.Precio + ObtenerTasasLinea(objPedidoSalida.dtTasas, rowDetPed.NConcepto)) * CantAImprimir, rowDetPed.NArticulo, "", ObtenerTasasLinea(objPedidoSalida.dtTasas, rowDetPed.NConcepto), ObtenerNombreTasasLinea(objPedidoSalida.dtTasas, rowDetPed.NConcepto))
            End If
            linea = linea + 1
        Next

        ' The tax summary is added only for NDivisa 0, matching the header, where IVA and
        ' retention are zeroed for other currencies.
        If objPedidoSalida.NDivisa = 0 Then

            'resumen impuestos
            For Each rowIva As dsAplicacion.IvaRow In objPedidoSalida.dtIva.Rows
                DatosPedido.ResumenIVA.AddResumenIVARow(rowIva.BaseImponible, rowIva.NombreTipoIva, rowIva.CuotaIva, rowIva.CuotaRecargo, rowIva.Total)
            Next

        End If

        ' Detalle de Vencimientos
        For Each rowVto As dsAplicacion.VencimientosRow In objPedidoSalida.dtVencimientos.Rows
            ' Due dates are copied for every currency, with amounts in the order's currency.
            DatosPedido.Vencimientos.AddVencimientosRow(rowVto.Numero, rowVto.Fecha, rowVto.TotalDivisa, rowVto.NombreClase)
        Next

        'Obtnemos el diseño de impresion del pedido de la serie del pedido
        ConsultaSQL("Select * from SeriesPedidos Where Serie='" & Replace(objPedidoSalida.SeriePedido, "'", "''") & "'", dtConsulta)

        If dtConsulta.Tables(0).Rows.Count > 0 Then

            ' The series overrides the design only when both flags are true. It runs after the
            ' language check, so a forced series design does not change español.
            If ExtraeCampo(dtConsulta.Tables(0).Rows(0).Item("ForzarDiseno"), 0, "dd/MM/yy") = True And ExtraeCampo(dtConsulta.Tables(0).Rows(0).Item("OcultarSerie"), 0, "dd/MM/yy") = True Then
                NDiseño = ExtraeCampo(dtConsulta.Tables(0).Rows(0).Item("NDiseño"), 0, "dd/MM/yy")
            End If
        End If

        ' Factura has no declared type, so the calls below are late-bound. Any object assigned to
        ' it must expose SetDataSource, PrintOptions, PrintToPrinter, ExportToDisk, Close and Dispose.
        Dim Factura
        ' A pending-quantity print always takes the unvalued layout. Otherwise the discounted
        ' layout is used when either discount flag is set, and the no-discount layout when neither
        ' is.
        If NDiseño <> "" Then
            If Valorado And ImprimirCantidadPendienteServir = False Then
                If objPedidoSalida.Descuento = True Or objPedidoSalida.Descuento2 = True Then
                    Factura = clsDiseñosImpresion.CargarDiseñoImpresion(NDiseño, clsDiseñosImpresion.TiposImpresiones.Pedido)
                Else
                    Factura = clsDiseñosImpresion.CargarDiseñoImpresion(NDiseño, clsDiseñosImpresion.TiposImpresiones.PedidoSinDto)
                End If
            Else
                Factura = clsDiseñosImpresion.CargarDiseñoImpresion(NDiseño, clsDiseñosImpresion.TiposImpresiones.PedidoSinValorar)
            End If

        Else
            ' moduloSinTallaColor selects the built-in family without size and color columns,
            ' using the same valued, discount and unvalued rules.
            If moduloSinTallaColor = False Then
                If Valorado And ImprimirCantidadPendienteServir = False Then
                    If objPedidoSalida.Descuento = True Or objPedidoSalida.Descuento2 = True Then
                        Factura = New Pedido()
                    Else
                        Factura = New PedidoSinDto()
                    End If
                Else
                    Factura = New PedidoSinValorar()
                End If
            Else
                If Valorado And ImprimirCantidadPendienteServir = False Then
                    If objPedidoSalida.Descuento = True Or objPedidoSalida.Descuento2 = True Then
                        Factura = New PedidoSinTallaColor()
                    Else
                        Factura = New PedidoSinDtoSinTallaColor()
                    End If
                Else
                    Factura = New PedidoSinValorarSinTallaColor()
                End If
            End If

        End If

        ' Only a stored design can leave Factura as Nothing, because every built-in branch creates
        ' an instance.
        If Not Factura Is Nothing Then
            ' The Finally block closes and disposes the report even when binding, printing or
            ' export throws.
            Try
            Factura.SetDataSource(DatosPedido)

            If Exportar = False Then
                If Previsualizar Then
                    Dim dlgVisualizar As New dlgImprimir

                    dlgVisualizar.Impresora.ReportSource = Factura
                    dlgVisualizar.Impresora.Refresh()
                    dlgVisualizar.ShowDialog()
                ElseIf SolicitarImpresora Then
                    Dim dlgImpresora As New PrintDialog
                    ' A fresh PrinterSettings starts the dialog on the default printer, and the
                    ' chosen copies, collation and page range are passed straight to
                    ' PrintToPrinter.
                    dlgImpresora.PrinterSettings = New Printing.PrinterSettings

                    If dlgImpresora.ShowDialog = Windows.Forms.DialogResult.OK Then
                        Factura.PrintOptions.PrinterName = dlgImpresora.PrinterSettings.PrinterName
                        Factura.PrintToPrinter(dlgImpresora.PrinterSettings.Copies, dlgImpresora.PrinterSettings.Collate, dlgImpresora.PrinterSettings.FromPage, dlgImpresora.PrinterSettings.ToPage)
                    End If
                Else

                    ' Caller-supplied settings print silently on that printer. Without them, one
                    ' uncollated copy goes to the report's printer, and a page range of 0 to 0
                    ' means all pages.
                    If Not ParametrosImpresion Is Nothing Then
                        'Tenemos que establecer los parametros para que imprima directamente en la impresora que le indicamos.
                        Factura.PrintOptions.PrinterName = ParametrosImpresion.PrinterName
                        Factura.PrintToPrinter(ParametrosImpresion.Copies, ParametrosImpresion.Collate, ParametrosImpresion.FromPage, ParametrosImpresion.ToPage)
                    Else
                        Factura.PrintToPrinter(1, False, 0, 0)
                    End If
                End If
            Else
                ' The string FormatoExportacion returns for the export type is appended to "Pedido
                ' " plus the order number to form the file name in the export folder.
                Dim _Formato As String = FormatoExportacion(TipoExportacion)
                Factura.ExportToDisk(TipoExportacion, CarpetaExportacion & "Pedido " & NPedido & _Formato)
            End If
            Finally
                Factura.Close()
                Factura.Dispose()
            End Try
        Else
            MsgBox("No se ha especificado el diseño de impresión.", MsgBoxStyle.Exclamation)
        End If
    End Sub

#End Region

    Public Shared Function PermitirRiesgo() As Boolean
        ' Checks the "PERMITIR RIESGO" permission in the "PEDIDOS CLIENTE" section, passing False
        ' as the third argument to ValidarPermiso.
        Return ValidarPermiso("PEDIDOS CLIENTE", "PERMITIR RIESGO", False)
    End Function

    ''' <summary>
    ''' An empty NPedido opens the form titled "Nuevo Pedido", otherwise the title is "Pedido " plus
    ''' the number. With Dialogo set, the form is shown modally; otherwise it is handed to
    ''' Principal.AbrirForm with the same title.
    ''' </summary>
    Public Shared Sub AbrirFormDetallePedido(Optional ByVal NPedido As String = "", Optional ByVal Dialogo As Boolean = False)
        Dim dlgDetallePedidoSalida As New dlgPedido
        ' The number is assigned before the form is shown, so the form receives it, including the
        ' empty value for a new order.
        dlgDetallePedidoSalida.NPedidoCargar = NPedido

        If NPedido = "" Then
            If Dialogo Then
                dlgDetallePedidoSalida.Text = "Nuevo Pedido"
                dlgDetallePedidoSalida.ShowDialog()
            Else
                Principal.AbrirForm(dlgDetallePedidoSalida, "Nuevo Pedido")
            End If
        Else
            If Dialogo Then
                dlgDetallePedidoSalida.Text = "Pedido " & NPedido
                dlgDetallePedidoSalida.ShowDialog()
            Else
                Principal.AbrirForm(dlgDetallePedidoSalida, "Pedido " & NPedido)
            End If
        End If
    End Sub

End Class
