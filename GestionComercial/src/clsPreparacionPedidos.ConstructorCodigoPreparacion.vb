' Loads one stored order-picking record, found by its code, into a new clsPreparacionPedidos
' object. The constructor first resets the object's state, then reads the header row from
' PreparacionesPedidos along with the operator's name and the default return reason. Only if that
' row exists does it run five more queries, each into its own fresh DataTable. These fill the
' typed detail tables for lines, locations to pick, locations picked, lots and packages. Finally
' it calls two routines that derive pending locations and the combined view from those filled
' tables, so the loading must finish before they run.
Partial Public Class clsPreparacionPedidos


    ''' <summary>
    ''' Builds the object from an existing preparation code; an unknown code leaves every member as
    ''' InicializarVariables set it and runs no detail query.
    ''' </summary>
    Public Sub New(ByVal CodigoPreparacion As String)

        ' Runs before any reads, so members not loaded from the database, and all of them when no
        ' row matches, keep the values it assigns.
        InicializarVariables()

        Dim dt As New DataTable
        Dim dtr As DataRow
        Dim dtConsulta As DataTable
        ' Doubles each single quote so the code can sit inside the '...' literals of every query
        ' below; for example O'B becomes O''B.
        Dim CodigoSQL As String = Replace(CodigoPreparacion, "'", "''")

        ' Operarios is read from the database named by BasePrincipal through the db..table form,
        ' while every other table comes from the current connection. The outer joins keep the
        ' header row even when no operator or no default return reason matches, and those columns
        ' then come back null.
        ConsultaSQL("SELECT  " & BasePrincipal & "..Operarios.Nombre As Operario, MotivosDevolucion.Referencia as ReferenciaMotivoDevolucionDefecto,MotivosDevolucion.Nombre as NombreMotivoDevolucionDefecto,PreparacionesPedidos.* FROM PreparacionesPedidos " & _
                    "LEFT OUTER JOIN  " & BasePrincipal & "..Operarios ON PreparacionesPedidos.NOperario= " & BasePrincipal & "..Operarios.NOperario " & _
                    "LEFT OUTER JOIN MotivosDevolucion ON PreparacionesPedidos.NMotivoDevolucionDefecto = MotivosDevolucion.NMotivo WHERE PreparacionesPedidos.NPreparacion='" & CodigoSQL & "'", dt, -1)
        ' Only the first row is used; NPreparacion is expected to pick out a single preparation.
        If dt.Rows.Count > 0 Then
            dtr = dt.Rows(0)
            ' The series is the first character of the code, so a code "B0042" gives series "B",
            ' and an empty code gives an empty series.
            SeriePreparacion = Mid(ExtraeCampo(dtr("NPreparacion"), "", "dd/MM/yy"), 1, 1)
            NPreparacion = ExtraeCampo(dtr("NPreparacion"), "", "dd/MM/yy")
            ' Starts equal to NPreparacion, so right after loading both hold the same stored code.
            NPreparacionModificando = ExtraeCampo(dtr("NPreparacion"), "", "dd/MM/yy")
            Descripcion = ExtraeCampo(dtr("Descripcion"), "", "dd/MM/yy")
            ' Each ExtraeCampo call gets a second argument of the member's own kind: the pending
            ' state here, today's date for Fecha, and the application setting for TipoAlbaranado.
            Estado = ExtraeCampo(dtr("Estado"), EstadosPreparacion.Pendiente, "dd/MM/yy")
            Fecha = ExtraeCampo(dtr("Fecha"), Now.Date, "dd/MM/yy")
            Observaciones = ExtraeCampo(dtr("Observaciones"), "", "dd/MM/yy")
            ' The IIf reduces whatever ExtraeCampo returns to a plain True or False.
            Archivado = IIf(ExtraeCampo(dtr("Archivado"), False, "dd/MM/yy") = True, True, False)
            NOperario = ExtraeCampo(dtr("NOperario"), "", "dd/MM/yy")
            NombreOperario = ExtraeCampo(dtr("Operario"), "", "dd/MM/yy")
            Devolucion = ExtraeCampo(dtr("Devolucion"), False, "dd/MM/yy")
            NMotivoDevolucionDefecto = ExtraeCampo(dtr("NMotivoDevolucionDefecto"), 0, "dd/MM/yy")
            NombreMotivoDevolucionDefecto = ExtraeCampo(dtr("NombreMotivoDevolucionDefecto"), "", "dd/MM/yy")
            ReferenciaMotivoDevolucionDefecto = ExtraeCampo(dtr("ReferenciaMotivoDevolucionDefecto"), "", "dd/MM/yy")
            TipoAlbaranado = ExtraeCampo(dtr("TipoAlbaranado"), Aplicacion.TipoAlbaranadoPreparacionesPedidos, "dd/MM/yy")

            dtConsulta = New DataTable
            ' Loads the lines in NConcepto order, with the VAT name and the order and client data
            ' joined in. ISNULL gives 0 or '' for the return reason and tariff columns when there
            ' is no value or no matching reason. TipoIva and PorcComision are renamed to NTipoIva
            ' and PorcentajeComision, the names read below.
            ConsultaSQL("SELECT DetallePreparacionPedidos.Coste,DetallePreparacionPedidos.NConcepto,DetallePreparacionPedidos.NArticulo,DetallePreparacionPedidos.Referencia,DetallePreparacionPedidos.CodBarras,DetallePreparacionPedidos.CodBarras2," & _
                        "DetallePreparacionPedidos.ReferenciaCliente,DetallePreparacionPedidos.CodBarrasCliente,DetallePreparacionPedidos.ReferenciaProveedor,DetallePreparacionPedidos.CodBarrasProveedor,DetallePreparacionPedidos.Concepto,DetallePreparacionPedidos.Color as Color,DetallePreparacionPedidos.Talla," & _
                        "DetallePreparacionPedidos.CantidadPreparar,DetallePreparacionPedidos.CantidadPreparada,DetallePreparacionPedidos.NMedida,DetallePreparacionPedidos.CantidadMedida,DetallePreparacionPedidos.Precio,DetallePreparacionPedidos.Dto,DetallePreparacionPedidos.Dto2," & _
                        "DetallePreparacionPedidos.Importe,DetallePreparacionPedidos.ImporteConDto1,DetallePreparacionPedidos.TipoIva as NTipoIva,TiposIva.Nombre as NombreTipoIva,DetallePreparacionPedidos.NPedido,DetallePreparacionPedidos.PorcComision as PorcentajeComision,DetallePreparacionPedidos.ValorComision,Pedidos.NCliente,Pedidos.FechaPedido," & _
                        "Pedidos.NPedidoCliente,Clientes.Nombre as NombreCliente,Pedidos.FechaEntrega as FechaEntregaPedido,Pedidos.Observaciones as ObservacionesPedido, ISNULL(DetallePreparacionPedidos.NMotivoDevolucion,0) as NMotivoDevolucion,ISNULL(MotivosDevolucion.Referencia,'') as ReferenciaMotivoDevolucion,ISNULL(MotivosDevolucion.Nombre,'') as NombreMotivoDevolucion, ISNULL(DetallePreparacionPedidos.PrecioTarifa,0) as PrecioTarifa,ISNULL(DetallePreparacionPedidos.PrecioOfertaTarifa,0) as PrecioOfertaTarifa,ISNULL(DetallePreparacionPedidos.OfertaActivaTarifa,'0') as OfertaActivaTarifa FROM DetallePreparacionPedidos " & _
                        " LEFT OUTER JOIN TiposIva ON DetallePreparacionPedidos.TipoIva=TiposIva.NIva LEFT OUTER JOIN Pedidos ON DetallePreparacionPedidos.NPedido=Pedidos.NPedido LEFT OUTER JOIN Clientes ON Pedidos.NCliente=Clientes.NCliente LEFT OUTER JOIN MotivosDevolucion ON DetallePreparacionPedidos.NMotivoDevolucion=MotivosDevolucion.NMotivo WHERE NPreparacion='" & CodigoSQL & "' ORDER BY NConcepto", dtConsulta, -1)
            For Each dtr In dtConsulta.Rows
                ' The arguments are positional and must follow the parameter order of
                ' AddDetallePreparacionPedidosRow. The "valorComision" lookup still finds
                ' ValorComision because DataRow column names match without regard to case when
                ' only one column fits.
                dtDetallePreparacion.AddDetallePreparacionPedidosRow(ExtraeCampo(dtr("NConcepto"), 0, "dd/MM/yy"), ExtraeCampo(dtr("NArticulo"), 0, "dd/MM/yy"), ExtraeCampo(dtr("Referencia"), "", "dd/MM/yy"), ExtraeCampo(dtr("Concepto"), "", "dd/MM/yy"), ExtraeCampo(dtr("Talla"), "", "dd/MM/yy"), ExtraeCampo(dtr("Color"), "", "dd/MM/yy"), ExtraeCampo(dtr("CantidadPreparar"), 0, "dd/MM/yy"), _
                            ExtraeCampo(dtr("CantidadPreparada"), 0, "dd/MM/yy"), ExtraeCampo(dtr("Precio"), 0, "dd/MM/yy"), ExtraeCampo(dtr("Importe"), 0, "dd/MM/yy"), ExtraeCampo(dtr("ImporteConDto1"), 0, "dd/MM/yy"), ExtraeCampo(dtr("Dto"), 0, "dd/MM/yy"), ExtraeCampo(dtr("Dto2"), 0, "dd/MM/yy"), ExtraeCampo(dtr("NTipoIva"), "", "dd/MM/yy"),
                            ExtraeCampo(dtr("NombreTipoIva"), "", "dd/MM/yy"), ExtraeCampo(dtr("CodBarras"), "", "dd/MM/yy"), ExtraeCampo(dtr("CodBarras2"), "", "dd/MM/yy"), ExtraeCampo(dtr("ReferenciaCliente"), "", "dd/MM/yy"), ExtraeCampo(dtr("CodBarrasCliente"), "", "dd/MM/yy"), ExtraeCampo(dtr("ReferenciaProveedor"), "", "dd/MM/yy"), ExtraeCampo(dtr("CodBarrasProveedor"), "", "dd/MM/yy"), ExtraeCampo(dtr("NMedida"), "", "dd/MM/yy"), ExtraeCampo(dtr("CantidadMedida"), "", "dd/MM/yy"), ExtraeCampo(dtr("PorcentajeComision"), "", "dd/MM/yy"), ExtraeCampo(dtr("valorComision"), "", "dd/MM/yy"), ExtraeCampo(dtr("NPedido"), "", "dd/MM/yy"), ExtraeCampo(dtr("NCliente"), "", "dd/MM/yy"), ExtraeCampo(dtr("NombreCliente"), "", "dd/MM/yy"),
                            ExtraeCampo(dtr("FechaPedido"), Now, "dd/MM/yy"), ExtraeCampo(dtr("FechaEntregaPedido"), Now, "dd/MM/yy"), ExtraeCampo(dtr("ObservacionesPedido"), "", "dd/MM/yy"), ExtraeCampo(dtr("NMotivoDevolucion"), 0, "dd/MM/yy"), ExtraeCampo(dtr("ReferenciaMotivoDevolucion"), 0, "dd/MM/yy"), ExtraeCampo(dtr("NombreMotivoDevolucion"), 0, "dd/MM/yy"), ExtraeCampo(dtr("Coste"), 0, "dd/MM/yy"),
                            ExtraeCampo(dtr("PrecioTarifa"), 0, "dd/MM/yy"),
                            ExtraeCampo(dtr("PrecioOfertaTarifa"), 0, "dd/MM/yy"),
                            ExtraeCampo(dtr("OfertaActivaTarifa"), 0, "dd/MM/yy"),
                            ExtraeCampo(dtr("NPedidoCliente"), "", "dd/MM/yy"))
            Next

            dtConsulta = New DataTable
            ' The locations still to pick come sorted by line and then by Indice. Bloqueo takes
            ' the BloqueoSalidas flag of the matching Alturas row, the slot with the same store,
            ' aisle, row and height, or '0' when no such slot exists.
            ConsultaSQL("SELECT DetallePreparacionPedidosUbicacionesPreparar.*,Almacenes.Nombre as NombreAlmacen, ISNULL(Alturas.BloqueoSalidas,'0') as Bloqueo FROM DetallePreparacionPedidosUbicacionesPreparar LEFT OUTER JOIN Almacenes ON DetallePreparacionPedidosUbicacionesPreparar.NAlmacen = Almacenes.NAlmacen LEFT OUTER JOIN Alturas ON DetallePreparacionPedidosUbicacionesPreparar.NAlmacen=Alturas.NAlmacen AND DetallePreparacionPedidosUbicacionesPreparar.NPasillo=Alturas.NPasillo AND DetallePreparacionPedidosUbicacionesPreparar.Hilera=Alturas.Hilera AND DetallePreparacionPedidosUbicacionesPreparar.Altura=Alturas.Altura " & _
                        "WHERE DetallePreparacionPedidosUbicacionesPreparar.NPreparacion='" & CodigoSQL & "' ORDER BY DetallePreparacionPedidosUbicacionesPreparar.NConcepto,DetallePreparacionPedidosUbicacionesPreparar.Indice", dtConsulta, -1)
            For Each dtr In dtConsulta.Rows
                ' Bloqueo goes in with a False default, so the '0' from the query arrives as the
                ' value to convert.
                dtDetalleUbicacionesPreparar.AddDetalleUbicacionesRow(ExtraeCampo(dtr("NConcepto"), 0, "dd/MM/yy"), ExtraeCampo(dtr("Indice"), 0, "dd/MM/yy"), ExtraeCampo(dtr("NAlmacen"), "", "dd/MM/yy"), ExtraeCampo(dtr("NombreAlmacen"), "", "dd/MM/yy"), ExtraeCampo(dtr("NPasillo"), 0, "dd/MM/yy"), ExtraeCampo(dtr("Hilera"), 0, "dd/MM/yy"), ExtraeCampo(dtr("Altura"), 0, "dd/MM/yy"), ExtraeCampo(dtr("Cantidad"), 0, "dd/MM/yy"), ExtraeCampo(dtr("Bloqueo"), False, "dd/MM/yy"))
            Next

            dtConsulta = New DataTable
            ' Uses the same joins and ordering as the locations to pick, but reads the picked
            ' table, which also carries NLote.
            ConsultaSQL("SELECT DetallePreparacionPedidosUbicacionesPreparado.*,Almacenes.Nombre as NombreAlmacen, ISNULL(Alturas.BloqueoSalidas,'0') as Bloqueo FROM DetallePreparacionPedidosUbicacionesPreparado LEFT OUTER JOIN Almacenes ON DetallePreparacionPedidosUbicacionesPreparado.NAlmacen = Almacenes.NAlmacen  LEFT OUTER JOIN Alturas ON DetallePreparacionPedidosUbicacionesPreparado.NAlmacen=Alturas.NAlmacen AND DetallePreparacionPedidosUbicacionesPreparado.NPasillo=Alturas.NPasillo AND DetallePreparacionPedidosUbicacionesPreparado.Hilera=Alturas.Hilera AND DetallePreparacionPedidosUbicacionesPreparado.Altura=Alturas.Altura " & _
                        "WHERE DetallePreparacionPedidosUbicacionesPreparado.NPreparacion='" & CodigoSQL & "' ORDER BY DetallePreparacionPedidosUbicacionesPreparado.NConcepto,DetallePreparacionPedidosUbicacionesPreparado.Indice", dtConsulta, -1)
            For Each dtr In dtConsulta.Rows
                ' Unlike the locations to pick, these rows also pass NLote as the last argument.
                dtDetalleUbicacionesPreparado.AddDetalleUbicacionesPreparadoRow(ExtraeCampo(dtr("NConcepto"), 0, "dd/MM/yy"), ExtraeCampo(dtr("Indice"), 0, "dd/MM/yy"), ExtraeCampo(dtr("NAlmacen"), "", "dd/MM/yy"), ExtraeCampo(dtr("NombreAlmacen"), "", "dd/MM/yy"), ExtraeCampo(dtr("NPasillo"), 0, "dd/MM/yy"), ExtraeCampo(dtr("Hilera"), 0, "dd/MM/yy"), _
                                                                                ExtraeCampo(dtr("Altura"), 0, "dd/MM/yy"), ExtraeCampo(dtr("Cantidad"), 0, "dd/MM/yy"), ExtraeCampo(dtr("Bloqueo"), False, "dd/MM/yy"), ExtraeCampo(dtr("NLote"), "", "dd/MM/yy"))
            Next

            ' Each query gets a new table, so rows from the previous result set never mix into the
            ' next loop.
            dtConsulta = New DataTable
            ' Reads the picked table again but keeps only rows with a lot. ISNULL(NLote,'')<>''
            ' drops both NULL and empty lots, so a line picked from two slots with lots L1 and L2
            ' gives two lot rows.
            ConsultaSQL("SELECT * FROM DetallePreparacionPedidosUbicacionesPreparado WHERE NPreparacion='" & CodigoSQL & "' AND ISNULL(NLote,'')<>''", dtConsulta, -1)
            For Each dtr In dtConsulta.Rows
                dtDetalleLotes.AddDetallePreparacionLotesUbicacionRow(ExtraeCampo(dtr("NConcepto"), 0, "dd/MM/yy"), ExtraeCampo(dtr("NLote"), "", "dd/MM/yy"), ExtraeCampo(dtr("Cantidad"), 0, "dd/MM/yy"))
            Next

            dtConsulta = New DataTable
            ' Package rows come sorted by client name, then order, package number and article
            ' reference. Color and Talla are turned to '' when null, and the package type's size
            ' columns come in through the TiposBultosSalidas join.
            ConsultaSQL("SELECT ISNULL(DetallePreparacionPedidosBultos.Color,'') as Color,ISNULL(DetallePreparacionPedidosBultos.Talla,'') as Talla,TiposBultosSalidas.Referencia as ReferenciaTipoBulto,TiposBultosSalidas.Nombre as NombreTipoBulto,TiposBultosSalidas.Alto,TiposBultosSalidas.Ancho,TiposBultosSalidas.Profundo,Articulos.Referencia,Articulos.Nombre as NombreArticulo,Clientes.Nombre as NombreCliente, DetallePreparacionPedidosBultos.* " & _
                        "FROM DetallePreparacionPedidosBultos LEFT OUTER JOIN TiposBultosSalidas ON DetallePreparacionPedidosBultos.NTipoBulto=TiposBultosSalidas.NTipoBulto " & _
                        "LEFT OUTER JOIN Articulos ON DetallePreparacionPedidosBultos.NArticulo=Articulos.NArticulo LEFT OUTER JOIN Clientes ON DetallePreparacionPedidosBultos.NCliente=Clientes.NCliente " & _
                        "WHERE DetallePreparacionPedidosBultos.NPreparacion='" & CodigoSQL & "' ORDER BY Clientes.Nombre,DetallePreparacionPedidosBultos.NPedido,DetallePreparacionPedidosBultos.NBulto,Articulos.Referencia", dtConsulta, -1)
            For Each dtr In dtConsulta.Rows
                dtDetalleBultos.AddDetalleBultosPreparacionRow(ExtraeCampo(dtr("NBulto"), 0, "dd/MM/yy"), ExtraeCampo(dtr("NArticulo"), 0, "dd/MM/yy"), ExtraeCampo(dtr("Referencia"), "", "dd/MM/yy"), ExtraeCampo(dtr("NombreArticulo"), "", "dd/MM/yy"), ExtraeCampo(dtr("Talla"), "", "dd/MM/yy"), ExtraeCampo(dtr("Color"), "", "dd/MM/yy"), ExtraeCampo(dtr("Cantidad"), 0, "dd/MM/yy"), ExtraeCampo(dtr("NMedida"), "", "dd/MM/yy"), ExtraeCampo(dtr("CantidadMedida"), 0, "dd/MM/yy"),
                                        ExtraeCampo(dtr("NTipoBulto"), 0, "dd/MM/yy"), ExtraeCampo(dtr("ReferenciaTipoBulto"), "", "dd/MM/yy"), ExtraeCampo(dtr("NombreTipoBulto"), "", "dd/MM/yy"), ExtraeCampo(dtr("Alto"), 0, "dd/MM/yy"), ExtraeCampo(dtr("Ancho"), 0, "dd/MM/yy"), ExtraeCampo(dtr("Profundo"), 0, "dd/MM/yy"), ExtraeCampo(dtr("NPedido"), "", "dd/MM/yy"), ExtraeCampo(dtr("NCliente"), "", "dd/MM/yy"), ExtraeCampo(dtr("NombreCliente"), "", "dd/MM/yy"))
            Next

            ' These two calls run last, after every detail table above has been filled, and only
            ' when the header row was found.
            ActualizarUbicacionesPrepararPendientes()
            GenerarVistaDetallePreparacionPedidos()
        End If

    End Sub

End Class
