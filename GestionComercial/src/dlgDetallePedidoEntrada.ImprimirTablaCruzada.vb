' Builds the printout of an incoming purchase order. SQL queries fill a DataSetImp: the supplier
' and order header, the size columns, the article and raw-material lines, and the due dates. The
' order's Valorado flag then picks one of two report classes, and the report is previewed, sent to
' a printer chosen in a dialog, or printed directly. The Tallas rows and the group/size values on
' each detail line have to match, because together they form the size grid of the cross-tab
' report. NPedidoSQL is the escaped order number and is the only form of it placed inside SQL
' text.
Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Partial Public Class dlgDetallePedidoEntrada
    Inherits Form

#Region "Impresion"
    ''' <summary>
    ''' Pedido chooses which quantity each line shows: true shows the ordered quantity, false shows
    ''' the quantity still pending. Previsualizar takes precedence over SolicitarImpresora. With
    ''' neither set, the report prints straight to the default printer.
    ''' </summary>
    Public Shared Sub ImprimirTablaCruzada(ByVal NPedidoImprimir As String, ByVal Pedido As Boolean, ByVal SinValorar As Boolean, Optional ByVal Previsualizar As Boolean = False, Optional ByVal SolicitarImpresora As Boolean = False)

        ' The report object is late-bound, so the same SetDataSource, PrintOptions and
        ' PrintToPrinter calls work for both report classes picked below.
        Dim PrintDialog1 As PrintDialog
        Dim objeto
        Dim Dset As New DataSetImp
        Dim TablaDatosGenerales As New DataSet
        Dim TablaDatosGenerales2 As DataSet
        Dim TablaTallas As New DataSet

        Dim TablaLineas As DataTable

        ' Doubling each single quote keeps the order number inside the quoted SQL literals. For
        ' example, A'1 becomes A''1.
        Dim NPedidoSQL As String = Replace(NPedidoImprimir, "'", "''")

        ' The same Dset receives every table below and is then the single data source for the
        ' report.
        CargarDatosEmpresa(Dset)
        ' The LEFT OUTER JOINs still return the order when it has no retention, VAT type or
        ' payment form. TotalDto is the early-payment discount amount, with a null DtoPPago
        ' counted as 0. For example, Total 200 and DtoPPago 2 give 200*2/100 = 4.
        ConsultaSQL("SELECT Proveedores.CodContable,Proveedores.Nombre As Proveedor,Proveedores.CIF,Proveedores.Direccion,Proveedores.CPostal,Proveedores.Poblacion,Proveedores.Provincia,Proveedores.Pais,Proveedores.Telefono,Proveedores.Fax,Proveedores.web,Proveedores.EMail,PedidosEntrada.*,(PedidosEntrada.Total*isNull(PedidosEntrada.DtoPPago,0)/100) As TotalDto,TiposRetencion.Valor AS ValorRetenc, TiposIVA.Valor as ValorI,FormasPago.Descripcion As FormaPago, TiposIVA.ValorRecargo AS ValorRec FROM  Proveedores INNER JOIN  PedidosEntrada ON Proveedores.NProveedor = PedidosEntrada.NProveedor LEFT OUTER JOIN  TiposRetencion ON PedidosEntrada.TipoRetencion = TiposRetencion.NRetencion LEFT OUTER JOIN  TiposIVA ON PedidosEntrada.TipoIva = TiposIVA.NIVA LEFT OUTER JOIN  FormasPago ON PedidosEntrada.CPago = FormasPago.CPago  WHERE PedidosEntrada.NPedido='" & NPedidoSQL & "'", TablaDatosGenerales)
        ' Only Rows(0) is read, so the order number must exist. An empty result makes Rows(0)
        ' raise an exception. The same header goes into both the Pedido table and the Factura
        ' table. A missing payment form prints as Contado.
        With TablaDatosGenerales.Tables(0)
            'PEDIDOS
            Dset.Pedido.AddPedidoRow(NPedidoImprimir, _
                                     CStr(ExtraeCampo(.Rows(0).Item("FechaEntrega"))), _
                                     CStr(ExtraeCampo(.Rows(0).Item("Proveedor"))), _
                                     CStr(ExtraeCampo(.Rows(0).Item("CIF"))), _
                                     CStr(ExtraeCampo(.Rows(0).Item("Direccion"))), "", CStr(ExtraeCampo(.Rows(0).Item("CPostal")) + "  " + _
                                     ExtraeCampo(.Rows(0).Item("Poblacion"))), CStr(ExtraeCampo(.Rows(0).Item("Provincia"))), CStr(ExtraeCampo(.Rows(0).Item("Pais"))), CDate(ExtraeCampo(.Rows(0).Item("FechaPedido"))), CStr(ExtraeCampo(.Rows(0).Item("FechaEntrega"))), 0, "", 0, 0, "", "", "", "", "", "", "", CStr(ExtraeCampo(.Rows(0).Item("Observaciones"))), 0, 0, "", "", 0, 0, _
                                    CStr(ExtraeCampo(.Rows(0).Item("Telefono"))), CStr(ExtraeCampo(.Rows(0).Item("Fax"))), CStr(ExtraeCampo(.Rows(0).Item("EMail"))), "", "", CStr(ExtraeCampo(.Rows(0).Item("NPedidoProveedor"))))
            ' Cabecera
            Dset.Factura.AddFacturaRow(NPedidoImprimir, _
                                       CStr(ExtraeCampo(.Rows(0).Item("NProveedor"))), _
                                       CStr(ExtraeCampo(.Rows(0).Item("Proveedor"))), _
                                       CStr(ExtraeCampo(.Rows(0).Item("CIF"))), _
                                       CStr(ExtraeCampo(.Rows(0).Item("Direccion"))), "", CStr(ExtraeCampo(.Rows(0).Item("CPostal")) + "  " + _
                                       ExtraeCampo(.Rows(0).Item("Poblacion"))), CStr(ExtraeCampo(.Rows(0).Item("Provincia"))), CStr(ExtraeCampo(.Rows(0).Item("Pais"))), CDate(ExtraeCampo(.Rows(0).Item("FechaPedido"))), CDbl(Format(ExtraeCampo(.Rows(0).Item("BaseImponible"), 0), Aplicacion.Decimales.DecimCompra)), CStr(Format(CDbl(ExtraeCampo(.Rows(0).Item("ValorI"), 0)), "0.00")), ExtraeCampo(.Rows(0).Item("ImporteIva")), CDbl(ExtraeCampo(.Rows(0).Item("Total"))), "", "", CStr(ExtraeCampo(.Rows(0).Item("FormaPago"), "Contado")), "", "", "", "", CStr(ExtraeCampo(.Rows(0).Item("Observaciones"))), CDbl(ExtraeCampo(.Rows(0).Item("DtoPPago"), 0)), CDbl(Format(ExtraeCampo(.Rows(0).Item("TotalDto"), 0), Aplicacion.Decimales.DecimCompra)), "", "", CDbl(Format(CDbl(ExtraeCampo(.Rows(0).Item("ValorRetenc"), 0)), "0.00")), CDbl(Format(CDbl(ExtraeCampo(.Rows(0).Item("ImporteRetencion"), 0)), "0.00")), Format(CDbl(ExtraeCampo(.Rows(0).Item("ValorRec"), 0)), "0.00"), Format(CDbl(ExtraeCampo(.Rows(0).Item("ValorRec"), 0)), "0.00"), CStr(ExtraeCampo(.Rows(0).Item("CodContable"))), "", "", "", "", "€", Now, "", "", Now, "", "", "", "", "", "", CStr(ExtraeCampo(.Rows(0).Item("Telefono"))), CStr(ExtraeCampo(.Rows(0).Item("Fax"))), CStr(ExtraeCampo(.Rows(0).Item("web"))))
        End With

        ' Lists the distinct size groups of the article lines only, that is lines whose Origen is
        ' '1' or null. Each group contributes its sizes as report columns.
        Dim TablaGruposTallas As New DataTable
        'Consultar las tallas a utilizar en la hoja de Pedidos
        ConsultaSQL("Select  DISTINCT  Articulos.NGrupoTallas from DetallePedidoEntrada INNER JOIN  Articulos ON DetallePedidoEntrada.NArticulo = Articulos.NArticulo Where NPedido='" & NPedidoSQL & "' and ISNULL(DetallePedidoEntrada.Origen,'1')='1'", TablaGruposTallas)
        For Each rowTabla As DataRow In TablaGruposTallas.Rows

            ' A blank group is queried with "is null" rather than an equality, because a
            ' comparison with NULL in SQL matches nothing. The sizes are sorted by Orden so the
            ' columns come out in their defined sequence.
            ConsultaSQL("Select * from Tallas Where NGrupoTallas" & IIf(ExtraeCampo(rowTabla("NGrupoTallas"), "", "dd/MM/yy") = "", " is null", "='" & Replace(CStr(ExtraeCampo(rowTabla("NGrupoTallas"), "", "dd/MM/yy")), "'", "''") & "'") & " order by Orden", TablaTallas)
            'Evaluar si existe grupo de tallas para este producto

            If TablaTallas.Tables(0).Rows.Count > 0 Then
                ' Each size is stored with its group, so a detail line can later be matched to its
                ' column by group and size.
                For Each row2 As DataRow In TablaTallas.Tables(0).Rows
                    'Insertar valores de tallas que asociaremos a la linea del producto
                    Dset.Tallas.AddTallasRow(CStr(ExtraeCampo(row2("Talla"), "", "dd/MM/yy")), CStr(ExtraeCampo(rowTabla("NGrupoTallas"), "", "dd/MM/yy")), CShort(ExtraeCampo(row2("Orden"), "", "dd/MM/yy")), "")
                Next
            Else
                ' A group with no sizes still gets an empty placeholder row.
                Dset.Tallas.AddTallasRow("", "", 0, "")
            End If
        Next
        'Si no tiene asociados grupos de tallas
        'Insertaremos siempre el existente por defecto para las materias primas,
        Dset.Tallas.AddTallasRow("Mat", "Mat.", 0, "")

        Dim rsdatos1 As DataRow
        TablaLineas = New DataTable
        ' Ordering by size group, then by article, keeps the lines of each size grid together in
        ' the report.
        ConsultaSQL("SELECT DetallePedidoEntrada.*, Articulos.NGrupoTallas AS NGrupoT,Articulos.Nombre As Articulo FROM  DetallePedidoEntrada INNER JOIN  Articulos ON DetallePedidoEntrada.NArticulo = Articulos.NArticulo Where NPedido='" & NPedidoSQL & "' and ISNULL(DetallePedidoEntrada.Origen,'1')='1' Order By Articulos.NGrupoTallas,DetallePedidoEntrada.NArticulo", TablaLineas)
        Dim PrecioNeto As Double
        'DETALLE DEL PEDIDO ARTICULOS
        For Each rsdatos1 In TablaLineas.Rows
            ' Net unit price is Precio minus Dto percent of it. For example, Precio 20 and Dto 15
            ' give 20 - 20*15/100 = 17.
            If Pedido Then
                PrecioNeto = ExtraeCampo(rsdatos1("Precio"), "", "dd/MM/yy") - (ExtraeCampo(rsdatos1("Precio"), 0, "dd/MM/yy") * ExtraeCampo(rsdatos1("Dto"), 0, "dd/MM/yy")) / 100

                ' The price is passed as text with the euro sign appended only when a price
                ' exists. The line's size group goes in alongside its size so it lands in the
                ' matching Tallas column.
                Dset.DetallePedido.AddDetallePedidoRow(CStr(ExtraeCampo(rsdatos1("NArticulo"), "", "dd/MM/yy")), CStr(ExtraeCampo(rsdatos1("Referencia"), "", "dd/MM/yy")), CStr(ExtraeCampo(rsdatos1("Articulo"), "", "dd/MM/yy")), CStr(ExtraeCampo(rsdatos1("Color"), "", "dd/MM/yy")), CStr(ExtraeCampo(rsdatos1("Talla"), "", "dd/MM/yy")), CDbl(CStr(ExtraeCampo(rsdatos1("Cantidad"), "", "dd/MM/yy"))), _
                                                CStr(ExtraeCampo(rsdatos1("Precio"), "", "dd/MM/yy") & IIf(CStr(ExtraeCampo(rsdatos1("Precio"), "", "dd/MM/yy")) = "", "", "€")), _
                                                CDbl(CStr(ExtraeCampo(rsdatos1("Importe"), "", "dd/MM/yy")) & IIf(CStr(ExtraeCampo(rsdatos1("Importe"), "", "dd/MM/yy")) = "", "", "€")), CStr(ExtraeCampo(rsdatos1("NGrupoT"), "", "dd/MM/yy")), PrecioNeto, NPedidoImprimir)
            Else
                ' When Pedido is false, the quantity shown is what is still to be received.
                Dim CantidadPendiente As String
                ' The pending quantity is Cantidad minus CantidadServida, with nulls counted as 0.
                ' For example, 10 ordered and 4 received gives 6. When the difference is exactly
                ' zero, the string is left empty.
                If ExtraeCampo(rsdatos1("Cantidad"), 0, "dd/MM/yy") - ExtraeCampo(rsdatos1("CantidadServida"), 0, "dd/MM/yy") = 0 Then
                    CantidadPendiente = ""
                Else
                    CantidadPendiente = ExtraeCampo(rsdatos1("Cantidad"), 0, "dd/MM/yy") - ExtraeCampo(rsdatos1("CantidadServida"), 0, "dd/MM/yy")
                End If
                PrecioNeto = ExtraeCampo(rsdatos1("Precio"), "", "dd/MM/yy") - (ExtraeCampo(rsdatos1("Precio"), 0, "dd/MM/yy") * ExtraeCampo(rsdatos1("Dto"), 0, "dd/MM/yy")) / 100

                ' Same row layout as the ordered-quantity branch; only the quantity differs.
                Dset.DetallePedido.AddDetallePedidoRow(CStr(ExtraeCampo(rsdatos1("NArticulo"), "", "dd/MM/yy")), CStr(ExtraeCampo(rsdatos1("Referencia"), "", "dd/MM/yy")), CStr(ExtraeCampo(rsdatos1("Articulo"), "", "dd/MM/yy")), CStr(ExtraeCampo(rsdatos1("Color"), "", "dd/MM/yy")), CStr(ExtraeCampo(rsdatos1("Talla"), "", "dd/MM/yy")), CDbl(CantidadPendiente), _
                                                CStr(ExtraeCampo(rsdatos1("Precio"), "", "dd/MM/yy") & IIf(CStr(ExtraeCampo(rsdatos1("Precio"), "", "dd/MM/yy")) = "", "", "€")), _
                                                CDbl(CStr(ExtraeCampo(rsdatos1("Importe"), "", "dd/MM/yy")) & IIf(CStr(ExtraeCampo(rsdatos1("Importe"), "", "dd/MM/yy")) = "", "", "€")), CStr(ExtraeCampo(rsdatos1("NGrupoT"), "", "dd/MM/yy")), PrecioNeto, NPedidoImprimir)

            End If
        Next

        '''''''''''''DETALLE DEL PEDIDO MATERIAS PRIMAS'''''''''''''
        TablaLineas = New DataTable
        ' Raw-material lines are lines whose Origen is '2' or null. The description printed is the
        ' line's own Concepto field.
        ConsultaSQL("SELECT DetallePedidoEntrada.*, MateriasPrimas.Nombre As Articulo FROM  DetallePedidoEntrada LEFT OUTER JOIN  MateriasPrimas ON DetallePedidoEntrada.NArticulo = MateriasPrimas.NMateriaPrima " & _
                    " Where NPedido='" & NPedidoSQL & "' and ISNULL(DetallePedidoEntrada.Origen,'2')='2' Order By DetallePedidoEntrada.NArticulo", TablaLineas)
        For Each rsdatos As DataRow In TablaLineas.Rows
            ' Lines with a zero quantity are left out in both modes.
            If Pedido Then
                If ExtraeCampo(rsdatos("Cantidad"), 0, "dd/MM/yy") <> 0 Then
                    PrecioNeto = ExtraeCampo(rsdatos("Precio"), "", "dd/MM/yy") - (ExtraeCampo(rsdatos("Precio"), 0, "dd/MM/yy") * ExtraeCampo(rsdatos("Dto"), 0, "dd/MM/yy")) / 100

                    ' Size "Mat" and group "Mat." match the default Tallas row added after the
                    ' size loop, so every raw material falls into that single column.
                    Dset.DetallePedido.AddDetallePedidoRow(CStr(ExtraeCampo(rsdatos("NArticulo"), "", "dd/MM/yy")), CStr(ExtraeCampo(rsdatos("Referencia"), "", "dd/MM/yy")), CStr(ExtraeCampo(rsdatos("Concepto"), "", "dd/MM/yy")), "", "Mat", CDbl(CStr(ExtraeCampo(rsdatos("Cantidad"), "", "dd/MM/yy"))), _
                                                    CStr(ExtraeCampo(rsdatos("Precio"), "", "dd/MM/yy") & IIf(CStr(ExtraeCampo(rsdatos("Precio"), "", "dd/MM/yy")) = "", "", "€")), _
                                                    CDbl(ExtraeCampo(rsdatos("Importe"), "", "dd/MM/yy") & IIf(CStr(ExtraeCampo(rsdatos("Importe"), "", "dd/MM/yy")) = "", "", "€")), "Mat.", PrecioNeto, NPedidoImprimir)
                End If
            Else
                ' Here the zero-quantity filter uses the ordered quantity, not the pending one.
                If ExtraeCampo(rsdatos("Cantidad"), 0, "dd/MM/yy") <> 0 Then
                    Dim CantidadPendiente As String

                    If ExtraeCampo(rsdatos("Cantidad"), 0, "dd/MM/yy") - ExtraeCampo(rsdatos("CantidadServida"), 0, "dd/MM/yy") = 0 Then
                        CantidadPendiente = ""
                    Else
                        CantidadPendiente = ExtraeCampo(rsdatos("Cantidad"), 0, "dd/MM/yy") - ExtraeCampo(rsdatos("CantidadServida"), 0, "dd/MM/yy")
                    End If
                    PrecioNeto = ExtraeCampo(rsdatos("Precio"), "", "dd/MM/yy") - (ExtraeCampo(rsdatos("Precio"), 0, "dd/MM/yy") * ExtraeCampo(rsdatos("Dto"), 0, "dd/MM/yy")) / 100

                    Dset.DetallePedido.AddDetallePedidoRow(CStr(ExtraeCampo(rsdatos("NArticulo"), "", "dd/MM/yy")), CStr(ExtraeCampo(rsdatos("Referencia"), "", "dd/MM/yy")), CStr(ExtraeCampo(rsdatos("Concepto"), "", "dd/MM/yy")), "", "Mat", CDbl(CantidadPendiente), _
                                                    CStr(ExtraeCampo(rsdatos("Precio"), "", "dd/MM/yy") & IIf(CStr(ExtraeCampo(rsdatos("Precio"), "", "dd/MM/yy")) = "", "", "€")), _
                                                    CDbl(ExtraeCampo(rsdatos("Importe"), "", "dd/MM/yy") & IIf(CStr(ExtraeCampo(rsdatos("Importe"), "", "dd/MM/yy")) = "", "", "€")), "Mat.", PrecioNeto, NPedidoImprimir)
                End If
            End If
        Next

        ' Loads the order's due dates in Numero order. The CASE turns the payment class codes 0 to
        ' 4 into names, and any other code comes back as NULL.
        TablaDatosGenerales2 = New DataSet
        'VENCIMIENTOS
        ConsultaSQL("SELECT Numero,Fecha,Total,CASE Clase WHEN 0 THEN 'Talón' " & _
                  "WHEN 1 THEN 'Pagaré' WHEN 2 THEN 'Remesa' WHEN 3 THEN 'Contado' WHEN 4 THEN 'Transferencia' END as Clase FROM VencimientosPedidosEntrada WHERE NPedido='" & NPedidoSQL & "' ORDER BY Numero", TablaDatosGenerales2)
        Dim rsVencimiento As DataRow
        For Each rsVencimiento In TablaDatosGenerales2.Tables(0).Rows
            ' Each due date is copied with its sequence number, date, amount and payment class
            ' name.
            Dset.Vencimientos.AddVencimientosRow(CInt(ExtraeCampo(rsVencimiento("Numero"), "", "dd/MM/yy")), CDate(ExtraeCampo(rsVencimiento("Fecha"), "", "dd/MM/yy")), CDbl(ExtraeCampo(rsVencimiento("Total"), "", "dd/MM/yy")), CStr(ExtraeCampo(rsVencimiento("Clase"), "", "dd/MM/yy")))
        Next

        ' A null Valorado counts as false. A valued order uses PedidoEntrada; otherwise
        ' PedidoEntradaNV is used.
        If CBool(ExtraeCampo(TablaDatosGenerales.Tables(0).Rows(0).Item("Valorado"), False, "dd/MM/yy")) Then
            objeto = New PedidoEntrada
        Else
            objeto = New PedidoEntradaNV
        End If
        ' The data source is attached once, before the branch, so it serves preview and printing
        ' alike.
        objeto.SetDataSource(Dset)

        ' Preview loads the report into the viewer of a modal dialog. The dialog is disposed once
        ' it closes.
        If Previsualizar Then
            Dim F1 As New dlgImprimir
            F1.Impresora.ReportSource = objeto
            F1.Impresora.Refresh()
            F1.ShowDialog()
            F1.Dispose()
        Else
            If SolicitarImpresora Then
                PrintDialog1 = New PrintDialog
                PrintDialog1.PrinterSettings = New PrinterSettings
                ' Printing happens only when the dialog returns OK. The chosen printer, number of
                ' copies, collation and page range are passed to the report.
                If PrintDialog1.ShowDialog() = DialogResult.OK Then
                    objeto.PrintOptions.PrinterName = PrintDialog1.PrinterSettings.PrinterName
                    objeto.PrintToPrinter(PrintDialog1.PrinterSettings.Copies, PrintDialog1.PrinterSettings.Collate, PrintDialog1.PrinterSettings.FromPage, PrintDialog1.PrinterSettings.ToPage)
                End If
            Else
                ' In Crystal Reports, a start page and end page of 0 print the whole report. Here
                ' that means one uncollated copy on the report's own printer.
                objeto.PrintToPrinter(1, False, 0, 0)
            End If
        End If
        ' Reached after all three paths, so the report document is closed and disposed once it has
        ' been shown or printed.
        objeto.Close()
        objeto.Dispose()

    End Sub

#End Region

End Class
