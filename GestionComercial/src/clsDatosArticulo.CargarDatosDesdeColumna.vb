' Finds one article and copies its data into the class's properties. It builds a SQL query from
' fragments that are read after InicializarConsultaDatos runs, adding a join, select fragment and
' grouping fragment for each of the optional client, supplier and tariff keys. The first result
' row fills the fields. Sale price, stock detail, sizes, colours, measures, lots and locations
' then come from helper methods, and plain-text summaries are built from them. Finally, the latest
' supplier is looked up from purchase orders, with the supplier reference table as a fallback.
' When nothing is found, or the search string is empty, the Else branch resets the properties to
' empty values.
Partial Public Class clsDatosArticulo


    ''' <summary>
    ''' Función que vuelca los datos de un articulo a las propiedades
    ''' </summary>
    ''' <param name="Cadena">Cadena con la que se ha de buscar el articulo</param>
    ''' <param name="ColumnaDatos">Dato que se va a utilizar para realizar la busqueda</param>
    ''' <param name="TipoBusqueda">Tipo de comparacion que se va a realizar en la busqueda</param>
    Public Sub CargarDatosDesdeColumna(ByVal Cadena As String, ByVal ColumnaDatos As ColumnasDatos, Optional ByVal TipoBusqueda As TiposBusquedas = TiposBusquedas.Identica, Optional ByVal TallaActual As String = "", Optional ByVal ColorActual As String = "", Optional ByVal NMedidaActual As String = "", Optional ByVal NAlmacenActual As String = "", Optional ByVal NCliente As String = "", Optional ByVal NProveedor As String = "", Optional ByVal NTarifa As String = "", Optional ByVal Descatalogados As Boolean = False, Optional ByVal NGrupoTarifas As String = "", Optional ByVal NLoteActual As String = "")

        
        Dim SelectConsultaArticulo As String

        
        ' InicializarConsultaDatos is called before any fragment is read, so SelectConsulta and
        ' the other fragments copied below are the ones in place after it runs.
        InicializarConsultaDatos()
        
        SelectConsultaArticulo = SelectConsulta
        ' The final query is always concatenated in this order: select, tables, WHERE filter,
        ' size/colour filter, measure filter, discontinued filter, grouping, ORDER BY.
        Dim TablasConsultaArticulo As String
        Dim FiltroConsultaArticulo As String
        Dim FiltroDescatalogadoConsultaArticulo As String
        Dim FiltroCombinacionConsultaArticulo As String
        Dim FiltroMedidaConsultaArticulo As String
        Dim AgrupacionConsultaArticulo As String
        Dim OrdenConsultaArticulo As String
        
        'Concatenamos a la consulta SQL, los select y los joins para las referencias de los clientes o proveedores
        'seleccionados, asi como para obtener el precio de venta segun la tarifa
        SelectConsultaArticulo = SelectConsultaArticulo & IIf(NCliente = "", SelectConsultaSinRefClientes, SelectConsultaRefClientes)
        ' Each optional key picks between two select fragments. The same key also decides the join
        ' and grouping fragments below, so the selected columns and the joined tables stay in
        ' step. For example, NCliente "C1" with empty NProveedor and NTarifa adds
        ' SelectConsultaRefClientes, SelectConsultaSinRefProveedores and SelectConsultaSinTarifas.
        SelectConsultaArticulo = SelectConsultaArticulo & IIf(NProveedor = "", SelectConsultaSinRefProveedores, SelectConsultaRefProveedores)
        SelectConsultaArticulo = SelectConsultaArticulo & IIf(NTarifa = "", SelectConsultaSinTarifas, SelectConsultaTarifas)
        

        ' Each join below is a derived table filtered to the given key and matched on NArticulo,
        ' Talla and Color. Because it is a LEFT OUTER JOIN, an article with no reference for that
        ' client, supplier or tariff still returns its row, with NULL in the joined columns.
        TablasConsultaArticulo = TablasConsulta
        
        'Seleccionamos la ficha del cliente en el caso que se haya pasado como parametro
        TablasConsultaArticulo = TablasConsultaArticulo & IIf(NCliente = "", "", "LEFT OUTER JOIN (SELECT * FROM ReferenciasClientes WHERE NCliente='" & Replace(NCliente, "'", "''") & "') as RefClientes ON StockArticulos.NArticulo=RefClientes.NArticulo AND StockArticulos.Talla=RefClientes.Talla AND StockArticulos.Color=RefClientes.Color ")

        'Seleccionamos la ficha del proveedor en el caso que se haya pasado como parámetro
        TablasConsultaArticulo = TablasConsultaArticulo & IIf(NProveedor = "", "", "LEFT OUTER JOIN (SELECT * FROM ReferenciasProveedores WHERE NProveedor='" & Replace(NProveedor, "'", "''") & "') as RefProveedores ON StockArticulos.NArticulo=RefProveedores.NArticulo AND StockArticulos.Talla=RefProveedores.Talla AND StockArticulos.Color=RefProveedores.Color ")

        'Seleccionamos la ficha de la tarifa en el caso que se haya pasado como parámetro
        TablasConsultaArticulo = TablasConsultaArticulo & IIf(NTarifa = "", "", "LEFT OUTER JOIN (SELECT * FROM TarifasArticulos WHERE NTarifa='" & Replace(NTarifa, "'", "''") & "') as TarifasArt ON StockArticulos.NArticulo=TarifasArt.NArticulo AND StockArticulos.Talla=TarifasArt.Talla AND StockArticulos.Color=TarifasArt.Color ")


        ' Passing Descatalogados = True replaces the FiltroDescatalogado fragment with a single
        ' space, so that condition is left out of the query.
        FiltroDescatalogadoConsultaArticulo = IIf(Descatalogados = True, " ", FiltroDescatalogado)
        ' These fragments begin with " AND", so they only make sense after the WHERE clause built
        ' further down. TallaActual "M" with an empty ColorActual gives " AND
        ' StockArticulos.Talla='M'".
        FiltroCombinacionConsultaArticulo = IIf(TallaActual = "", "", " AND StockArticulos.Talla='" & Replace(TallaActual, "'", "''") & "'") & IIf(ColorActual = "", "", " AND StockArticulos.Color='" & Replace(ColorActual, "'", "''") & "'")
        ' This filter names MedidasArticulos, which this method never joins, so it relies on that
        ' table being present in the TablasConsulta fragment.
        FiltroMedidaConsultaArticulo = IIf(NMedidaActual = "", "", " AND MedidasArticulos.NMedida='" & Replace(NMedidaActual, "'", "''") & "'")

        ' The grouping fragments are appended under the same conditions as the select fragments,
        ' so every extra selected column is also grouped.
        AgrupacionConsultaArticulo = AgrupacionConsulta
        AgrupacionConsultaArticulo = AgrupacionConsultaArticulo & IIf(NCliente = "", "", AgrupacionConsultaRefClientes)
        AgrupacionConsultaArticulo = AgrupacionConsultaArticulo & IIf(NProveedor = "", "", AgrupacionConsultaRefProveedores)
        AgrupacionConsultaArticulo = AgrupacionConsultaArticulo & IIf(NTarifa = "", "", AgrupacionConsultaTarifas)


        ' Tasas is recreated on every call, before any lookup, so the rows added later only belong
        ' to the article loaded by this call.
        Tasas = New dsAplicacion.TasasDataTable

        Dim dtArticulo As New DataTable
        Dim dtTasas As New DataTable

        Dim CadenaFiltro As String
        
        ' With an empty Cadena no query runs and dtArticulo keeps zero rows, so the reset branch
        ' at the end runs. The AND fragments above are therefore never sent without a WHERE.
        If Cadena <> "" Then
            ' Only single quotes are doubled, so O'Neil becomes O''Neil. A % or _ typed by the
            ' user still acts as a LIKE wildcard in every mode except Identica.
            Cadena = Replace(Cadena, "'", "''")
            'Seleccionamos la busqueda de la cadena obtenida
            Select Case TipoBusqueda
                ' The comparison suffix is later appended to a column name. EmpiezaPor with Cadena
                ' "AB" gives " LIKE 'AB%'", and on Nombre that becomes "WHERE Articulos.Nombre
                ' LIKE 'AB%'".
                Case TiposBusquedas.Identica
                    CadenaFiltro = " = '" & Cadena & "'"

                Case TiposBusquedas.IdenticaNoDistingueMayuscula
                    ' A LIKE with no added wildcards, so it matches the whole value just as
                    ' Identica does, except that wildcard characters in Cadena take effect.
                    CadenaFiltro = " LIKE '" & Cadena & "'"

                Case TiposBusquedas.EmpiezaPor
                    CadenaFiltro = " LIKE '" & Cadena & "%'"

                Case TiposBusquedas.TerminaPor
                    CadenaFiltro = " LIKE '%" & Cadena & "'"

                Case TiposBusquedas.Contiene
                    CadenaFiltro = " LIKE '%" & Cadena & "%'"

                ' Any other search type behaves like Contiene.
                Case Else
                    CadenaFiltro = " LIKE '%" & Cadena & "%'"
            End Select

            'Creamos las cláusulas WHERE y ORDER BY, en funcion de la columna que se ha de utilizar para ordenar
            'la tabla del select que veremos mas adelante
            Select Case ColumnaDatos
                ' A reference search falls back step by step. First Articulos.Referencia, then
                ' StockArticulos.CodBarras, then StockArticulos.CodBarras2. The later query only
                ' runs when the earlier one returned no rows, and each one fills the same
                ' dtArticulo. This lets a scanned barcode be typed into a reference field.
                Case ColumnasDatos.Referencia
                    FiltroConsultaArticulo = "WHERE Articulos.Referencia" & CadenaFiltro
                    OrdenConsultaArticulo = "ORDER BY Articulos.Referencia"
                    ' Unlike the other cases, the Referencia case runs its queries here, which is
                    ' why the shared call further down skips it.
                    ConsultaSQL(SelectConsultaArticulo & TablasConsultaArticulo & FiltroConsultaArticulo & FiltroCombinacionConsultaArticulo & FiltroMedidaConsultaArticulo & FiltroDescatalogadoConsultaArticulo & AgrupacionConsultaArticulo & OrdenConsultaArticulo, dtArticulo, -1)
                    'Buscamos el articulo en los codigos de barras en el caso de que el resultado de la consulta por
                    'la referencia nos devuelva 0
                    If dtArticulo.Rows.Count <= 0 Then
                        FiltroConsultaArticulo = "WHERE StockArticulos.CodBarras" & CadenaFiltro
                        OrdenConsultaArticulo = "ORDER BY StockArticulos.CodBarras"
                        ConsultaSQL(SelectConsultaArticulo & TablasConsultaArticulo & FiltroConsultaArticulo & FiltroCombinacionConsultaArticulo & FiltroMedidaConsultaArticulo & FiltroDescatalogadoConsultaArticulo & AgrupacionConsultaArticulo & OrdenConsultaArticulo, dtArticulo, -1)
                    End If
                    'Buscamos el articulo en los codigos de barras2 en el caso de que el resultado de la consulta por
                    'el codigo de barras nos devuelva 0
                    If dtArticulo.Rows.Count <= 0 Then
                        FiltroConsultaArticulo = "WHERE StockArticulos.CodBarras2" & CadenaFiltro
                        OrdenConsultaArticulo = "ORDER BY StockArticulos.CodBarras2"
                        ConsultaSQL(SelectConsultaArticulo & TablasConsultaArticulo & FiltroConsultaArticulo & FiltroCombinacionConsultaArticulo & FiltroMedidaConsultaArticulo & FiltroDescatalogadoConsultaArticulo & AgrupacionConsultaArticulo & OrdenConsultaArticulo, dtArticulo, -1)
                    End If

                Case ColumnasDatos.CodBarras
                    ' Ordering by the searched column decides which match becomes Rows(0), the
                    ' only row later read.
                    FiltroConsultaArticulo = "WHERE StockArticulos.CodBarras" & CadenaFiltro
                    OrdenConsultaArticulo = "ORDER BY StockArticulos.CodBarras"

                Case ColumnasDatos.CodBarras2
                    FiltroConsultaArticulo = "WHERE StockArticulos.CodBarras2" & CadenaFiltro
                    OrdenConsultaArticulo = "ORDER BY StockArticulos.CodBarras2"

                Case ColumnasDatos.ReferenciaCliente
                    If NCliente = "" Then
                        ' The RefClientes alias only exists when NCliente added its join above.
                        ' Without a client, "WHERE 1=0" gives a valid query that returns no rows,
                        ' so the reset branch runs instead of the SQL naming an unknown alias.
                        FiltroConsultaArticulo = "WHERE 1=0"
                        OrdenConsultaArticulo = ""
                    Else
                        FiltroConsultaArticulo = "WHERE RefClientes.Referencia" & CadenaFiltro
                        OrdenConsultaArticulo = "ORDER BY RefClientes.Referencia"
                    End If

                Case ColumnasDatos.CodBarrasCliente
                    If NCliente = "" Then
                        FiltroConsultaArticulo = "WHERE 1=0"
                        OrdenConsultaArticulo = ""
                    Else
                        FiltroConsultaArticulo = "WHERE RefClientes.CodBarras" & CadenaFiltro
                        OrdenConsultaArticulo = "ORDER BY RefClientes.CodBarras"
                    End If

                Case ColumnasDatos.ReferenciaProveedor
                    If NProveedor = "" Then
                        ' Same rule for suppliers: RefProveedores is only joined when NProveedor
                        ' is set, so without one the search returns no rows.
                        FiltroConsultaArticulo = "WHERE 1=0"
                        OrdenConsultaArticulo = ""
                    Else
                        FiltroConsultaArticulo = "WHERE RefProveedores.Referencia" & CadenaFiltro
                        OrdenConsultaArticulo = "ORDER BY RefProveedores.Referencia"
                    End If

                Case ColumnasDatos.CodBarrasProveedor
                    If NProveedor = "" Then
                        FiltroConsultaArticulo = "WHERE 1=0"
                        OrdenConsultaArticulo = ""
                    Else
                        FiltroConsultaArticulo = "WHERE RefProveedores.CodBarras" & CadenaFiltro
                        OrdenConsultaArticulo = "ORDER BY RefProveedores.CodBarras"
                    End If

                Case ColumnasDatos.Nombre
                    FiltroConsultaArticulo = "WHERE Articulos.Nombre" & CadenaFiltro
                    OrdenConsultaArticulo = "ORDER BY Articulos.Nombre"

                Case Else
                    ' Any other column searches by article number. With Identica and Cadena "125",
                    ' the filter is "WHERE Articulos.NArticulo = '125'".
                    FiltroConsultaArticulo = "WHERE Articulos.NArticulo" & CadenaFiltro
                    OrdenConsultaArticulo = "ORDER BY Articulos.NArticulo"

            End Select

            ' This runs the single query for every column except Referencia, which has already run
            ' its fallback chain.
            If ColumnaDatos <> ColumnasDatos.Referencia Then
                'Ejecutamos la consulta SQL creada, para obtener los datos del articulo
                ConsultaSQL(SelectConsultaArticulo & TablasConsultaArticulo & FiltroConsultaArticulo & FiltroCombinacionConsultaArticulo & FiltroMedidaConsultaArticulo & FiltroDescatalogadoConsultaArticulo & AgrupacionConsultaArticulo & OrdenConsultaArticulo, dtArticulo, -1)
            End If
        End If

        ' Only the first row is used, even when a LIKE search returns many, so the ORDER BY chosen
        ' above decides which article loads.
        If dtArticulo.Rows.Count > 0 Then
            'Cargamos los datos obtenidos a las propiedades del articulo
            NArticulo = ExtraeCampo(dtArticulo.Rows(0)("NArticulo"), 0, "dd/MM/yy")
            Nombre = ExtraeCampo(dtArticulo.Rows(0)("Nombre"), "", "dd/MM/yy")
            NombreIngles = ExtraeCampo(dtArticulo.Rows(0)("NombreIngles"), "", "dd/MM/yy")
            Referencia = ExtraeCampo(dtArticulo.Rows(0)("Referencia"), "", "dd/MM/yy")
            Compuesto = ExtraeCampo(dtArticulo.Rows(0)("Compuesto"), False, "dd/MM/yy")
            Compraventa = ExtraeCampo(dtArticulo.Rows(0)("Compraventa"), False, "dd/MM/yy")
            Importacion = ExtraeCampo(dtArticulo.Rows(0)("Importacion"), False, "dd/MM/yy")
            NCategoria = ExtraeCampo(dtArticulo.Rows(0)("NCategoria"), "", "dd/MM/yy")
            NFamilia = ExtraeCampo(dtArticulo.Rows(0)("NFamilia"), "", "dd/MM/yy")
            NSubfamilia = ExtraeCampo(dtArticulo.Rows(0)("NSubFamilia"), "", "dd/MM/yy")
            NMarca = ExtraeCampo(dtArticulo.Rows(0)("NMarca"), "", "dd/MM/yy")
            NTemporada = ExtraeCampo(dtArticulo.Rows(0)("NTemporada"), "", "dd/MM/yy")
            NCalidad = ExtraeCampo(dtArticulo.Rows(0)("NCalidad"), "", "dd/MM/yy")
            RefCategoria = ExtraeCampo(dtArticulo.Rows(0)("RefCategoria"), "", "dd/MM/yy")
            RefFamilia = ExtraeCampo(dtArticulo.Rows(0)("RefFamilia"), "", "dd/MM/yy")
            RefSubfamilia = ExtraeCampo(dtArticulo.Rows(0)("RefSubFamilia"), "", "dd/MM/yy")
            RefMarca = ExtraeCampo(dtArticulo.Rows(0)("RefMarca"), "", "dd/MM/yy")
            RefTemporada = ExtraeCampo(dtArticulo.Rows(0)("RefTemporada"), "", "dd/MM/yy")
            RefCalidad = ExtraeCampo(dtArticulo.Rows(0)("RefCalidad"), "", "dd/MM/yy")
            Categoria = ExtraeCampo(dtArticulo.Rows(0)("Categoria"), "", "dd/MM/yy")
            Familia = ExtraeCampo(dtArticulo.Rows(0)("Familia"), "", "dd/MM/yy")
            Subfamilia = ExtraeCampo(dtArticulo.Rows(0)("SubFamilia"), "", "dd/MM/yy")
            Marca = ExtraeCampo(dtArticulo.Rows(0)("Marca"), "", "dd/MM/yy")
            Temporada = ExtraeCampo(dtArticulo.Rows(0)("Temporada"), "", "dd/MM/yy")
            Calidad = ExtraeCampo(dtArticulo.Rows(0)("Calidad"), "", "dd/MM/yy")
            TCode = ExtraeCampo(dtArticulo.Rows(0)("Nombre"), "", "dd/MM/yy")
            UsarTallasColores = ExtraeCampo(dtArticulo.Rows(0)("UsarTallasColores"), False, "dd/MM/yy")
            Tallas = ExtraeCampo(dtArticulo.Rows(0)("Tallas"), False, "dd/MM/yy")
            NIVA = ExtraeCampo(dtArticulo.Rows(0)("NIVA"), "", "dd/MM/yy")
            TipoIVA = ExtraeCampo(dtArticulo.Rows(0)("TipoIVA"), "", "dd/MM/yy")
            ValorIVA = ExtraeCampo(dtArticulo.Rows(0)("ValorIVA"), 0, "dd/MM/yy")
            NModelo = ExtraeCampo(dtArticulo.Rows(0)("NModelo"), "", "dd/MM/yy")
            NGrupoTallas = ExtraeCampo(dtArticulo.Rows(0)("NGrupoTallas"), "", "dd/MM/yy")
            NGrupoColores = ExtraeCampo(dtArticulo.Rows(0)("NGrupoColores"), "", "dd/MM/yy")
            PreciosUnicos = ExtraeCampo(dtArticulo.Rows(0)("PreciosUnicos"), False, "dd/MM/yy")
            MateriasPrimasUnicas = ExtraeCampo(dtArticulo.Rows(0)("MateriasPrimasUnicas"), False, "dd/MM/yy")
            MedidasUnicas = ExtraeCampo(dtArticulo.Rows(0)("MedidasUnicas"), False, "dd/MM/yy")
            Descatalogado = ExtraeCampo(dtArticulo.Rows(0)("Descatalogado"), False, "dd/MM/yy")
            FechaCreacion = ExtraeCampo(dtArticulo.Rows(0)("FechaCreacion"), Now.ToString("dd/MM/yyyy"), "dd/MM/yy")
            FechaBaja = ExtraeCampo(dtArticulo.Rows(0)("FechaBaja"), Now.ToString("dd/MM/yyyy"), "dd/MM/yy")
            Talla = ExtraeCampo(dtArticulo.Rows(0)("Talla"), "", "dd/MM/yy")
            Color = ExtraeCampo(dtArticulo.Rows(0)("Color"), "", "dd/MM/yy")
            TallaIngles = ExtraeCampo(dtArticulo.Rows(0)("TallaIngles"), "", "dd/MM/yy")
            ColorIngles = ExtraeCampo(dtArticulo.Rows(0)("ColorIngles"), "", "dd/MM/yy")
            CodBarras = ExtraeCampo(dtArticulo.Rows(0)("CodBarrasCombinacion"), "", "dd/MM/yy")
            CodBarras2 = ExtraeCampo(dtArticulo.Rows(0)("CodBarras2Combinacion"), "", "dd/MM/yy")
            NMedida = ExtraeCampo(dtArticulo.Rows(0)("NMedida"), "", "dd/MM/yy")
            'Cargamos las medidas por defecto del articulo
            NMedidaArticuloDefecto = ExtraeCampo(dtArticulo.Rows(0)("NMedidaArticulo"), "", "dd/MM/yy")
            NMedidaCompraDefecto = ExtraeCampo(dtArticulo.Rows(0)("NMedidaCompras"), "", "dd/MM/yy")
            NMedidaVentaDefecto = ExtraeCampo(dtArticulo.Rows(0)("NMedidaVentas"), "", "dd/MM/yy")
            NMedidaProduccionDefecto = ExtraeCampo(dtArticulo.Rows(0)("NMedidaProduccion"), "", "dd/MM/yy")
            ' CantidadMedida and UnidadesLector receive 1 instead of 0 as their second argument.
            CantidadMedida = ExtraeCampo(dtArticulo.Rows(0)("CantidadMedida"), 1, "dd/MM/yy")
            UnidadesLector = ExtraeCampo(dtArticulo.Rows(0)("UnidadesLector"), 1, "dd/MM/yy")
            ReferenciaCliente = ExtraeCampo(dtArticulo.Rows(0)("ReferenciaCliente"), "", "dd/MM/yy")
            CodBarrasCliente = ExtraeCampo(dtArticulo.Rows(0)("CodBarrasCliente"), "", "dd/MM/yy")
            ReferenciaProveedor = ExtraeCampo(dtArticulo.Rows(0)("ReferenciaProveedor"), "", "dd/MM/yy")
            CodBarrasProveedor = ExtraeCampo(dtArticulo.Rows(0)("CodBarrasProveedor"), "", "dd/MM/yy")
            PrecioCoste = ExtraeCampo(dtArticulo.Rows(0)("PrecioCoste"), 0, "dd/MM/yy")
            PrecioEscandallado = ExtraeCampo(dtArticulo.Rows(0)("PrecioEscandallado"), 0, "dd/MM/yy")
            NPlantillaProduccion = ExtraeCampo(dtArticulo.Rows(0)("NPlantillaProduccion"), 0, "dd/MM/yy")
            NPlantillaFT = ExtraeCampo(dtArticulo.Rows(0)("NPlantilla"), 0, "dd/MM/yy")
            CodigoIntrastat = ExtraeCampo(dtArticulo.Rows(0)("CodigoIntrastat"), "", "dd/MM/yy")
            ControlLotes = ExtraeCampo(dtArticulo.Rows(0)("ControlLotes"), False, "dd/MM/yy")
            Descomponer = ExtraeCampo(dtArticulo.Rows(0)("Descomponer"), False, "dd/MM/yy")

            'Consulta sql que obtendra el numero de tasa,el precio de la tasa y el nombre de la misma
            ConsultaSQL("Select TasasArticulos.NTasa,TasasArticulos.Precio,Tasas.Nombre from TasasArticulos left outer join Tasas on Tasas.ntasa=TasasArticulos.ntasa where narticulo='" & NArticulo & "'", dtTasas, -1)

            'Recorremos las tasas para añadirlas a la tabla
            For Each rTasa As DataRow In dtTasas.Rows
                ' One Tasas row is added per rate assigned to the article. Tasas was emptied at
                ' the start of the call, so no rows carry over from earlier calls.
                Tasas.AddTasasRow(rTasa("NTasa"), rTasa("Precio"), rTasa("Nombre"))
            Next

            Dim PrecioCombinacion As strDetallePrecioCombinacionArticulo
            'Carga el precio de venta para el articulo
            PrecioCombinacion = PrecioCombinacionCliente(NCliente, NArticulo, Talla, Color, NTarifa, NGrupoTarifas)

            ' With Precio 10, PrecioOferta 8 and an active offer, PrecioVenta is 8 and
            ' PrecioVentaSinOferta stays 10. Both figures are kept so callers can show either one.
            If PrecioCombinacion.OfertaActiva Then
                PrecioVenta = PrecioCombinacion.PrecioOferta
            Else
                PrecioVenta = PrecioCombinacion.Precio
            End If
            PrecioVentaSinOferta = PrecioCombinacion.Precio
            PrecioVentaOferta = PrecioCombinacion.PrecioOferta
            OfertaActiva = PrecioCombinacion.OfertaActiva

            ' StockMinimo and StockActual come from the query row. The summary text below instead
            ' uses the per-combination figures from StockDetalladoCombinacionArticulo.
            StockMinimo = ExtraeCampo(dtArticulo.Rows(0)("StockMinimo"), 0, "dd/MM/yy")
            StockActual = ExtraeCampo(dtArticulo.Rows(0)("StockActual"), 0, "dd/MM/yy")
            CodigosEanAuto = ExtraeCampo(dtArticulo.Rows(0)("CodigosEANAuto"), False, "dd/MM/yy")
            'Calculamos el stock detallado para la combinacion
            Dim StockActualCombinacion As strDetalleStockCombinacionArticulo
            ' In the summary, the size/colour line appears only when UsarTallasColores is True,
            ' and the PVP line only when PrecioVenta is non-zero. Stock figures are rounded to two
            ' decimals with AwayFromZero, so 2.125 shows as 2.13 rather than the 2.12 that
            ' banker's rounding would give. Each figure is followed by the article's default
            ' measure name.
            StockActualCombinacion = StockDetalladoCombinacionArticulo(NArticulo, Talla, Color)

            'Preparamos el string con la informacion del articulo que se ha obtenido
            InformacionArticulo = "Referencia: " & Referencia & vbNewLine & "Nombre: " & Nombre & vbNewLine _
                    & IIf(UsarTallasColores = True, "Talla: " & Talla & "    Color: " & Color & vbNewLine, "") _
                    & IIf(PrecioVenta <> 0, "PVP: " & Format(PrecioVenta, "#,##" & Aplicacion.Decimales.DecimVenta) & vbNewLine, "") _
                    & "Precio Coste: " & Format(PrecioCoste, "#,##" & Aplicacion.Decimales.DecimCompra) & vbNewLine _
                    & "Stock Actual: " & Math.Round(StockActualCombinacion.StockActual, 2, MidpointRounding.AwayFromZero).ToString & " " & NMedidaArticuloDefecto & vbNewLine _
                    & "Stock Mínimo: " & Math.Round(StockActualCombinacion.StockMinimo, 2, MidpointRounding.AwayFromZero).ToString & " " & NMedidaArticuloDefecto & vbNewLine _
                    & "Cant. Reservada: " & Math.Round(StockActualCombinacion.CantidadReservada, 2, MidpointRounding.AwayFromZero).ToString & " " & NMedidaArticuloDefecto & vbNewLine _
                    & "Cant. Preparacion: " & Math.Round(StockActualCombinacion.CantidadPreparar, 2, MidpointRounding.AwayFromZero).ToString & " " & NMedidaArticuloDefecto & vbNewLine _
                    & "Stock Disponible: " & Math.Round(StockActualCombinacion.StockDisponible, 2, MidpointRounding.AwayFromZero).ToString & " " & NMedidaArticuloDefecto & vbNewLine _
                    & "Cant. Pend. Recibir: " & Math.Round(StockActualCombinacion.CantidadPendienteRecibir, 2, MidpointRounding.AwayFromZero).ToString & " " & NMedidaArticuloDefecto & vbNewLine _
                    & "Cant. Pend. Servir: " & Math.Round(StockActualCombinacion.CantidadPendienteServir, 2, MidpointRounding.AwayFromZero).ToString & " " & NMedidaArticuloDefecto & vbNewLine _
                    & "Stock Potencial: " & Math.Round(StockActualCombinacion.StockPotencial, 2, MidpointRounding.AwayFromZero).ToString & " " & NMedidaArticuloDefecto
            

            'Cargamos las tallas
            dtTallas = CargarTablaTallas(NArticulo)
            ' InformacionTallas stays empty when the article has no sizes, so callers can test it
            ' for "" instead of checking the table.
            If dtTallas.Rows.Count > 0 Then
                InformacionTallas = "TALLAS DEL ARTÍCULO:" & vbNewLine
                For Each Talla As DataRow In dtTallas.Rows
                    InformacionTallas = InformacionTallas & ExtraeCampo(Talla("Talla"), "", "dd/MM/yy") & vbNewLine
                Next
            Else
                InformacionTallas = ""
            End If

            'Cargamos los colores
            dtColores = CargarTablaColores(NArticulo)
            ' The colour summary follows the same pattern: a heading plus one line per colour, or
            ' "" when there are none.
            If dtColores.Rows.Count > 0 Then
                InformacionColores = "COLORES DEL ARTÍCULO:" & vbNewLine
                For Each Color As DataRow In dtColores.Rows
                    InformacionColores = InformacionColores & ExtraeCampo(Color("Color"), "", "dd/MM/yy") & vbNewLine
                Next
            Else
                InformacionColores = ""
            End If

            'Cargamos las medidas
            dtMedidas = CargarTablaMedidas(NArticulo, Talla, Color)
            ' The measures are loaded for the article's Talla and Color from the result row. The
            ' header and the per-measure lines are only built when at least one measure exists.
            If dtMedidas.Rows.Count > 0 Then
                InformacionMedidas = "MEDIDAS    CANTIDAD" & vbNewLine
                For Each Medida As DataRow In dtMedidas.Rows
                    InformacionMedidas = InformacionMedidas & ExtraeCampo(Medida("NMedida"), "", "dd/MM/yy") & "    CANT: " & ExtraeCampo(Medida("Cantidad"), 1, "dd/MM/yy") & vbNewLine
                Next

                'Cargamos los datos de la medida por defecto para el articulo
                Dim dvMedidas As New DataView(dtMedidas)
                'CN Medida articulo
                dvMedidas.RowFilter = "NMedida='" & NMedidaArticuloDefecto & "'"
                ' The RowFilter finds the quantity of each default measure among the article's
                ' measures. If the default is "CAJA" and that row has Cantidad 12, the quantity is
                ' 12. If no row matches, the quantity falls back to 1.
                If dvMedidas.Count > 0 Then
                    CantidadMedidaArticuloDefecto = ExtraeCampo(dvMedidas(0).Row("Cantidad"), 1, "dd/MM/yy")
                Else
                    CantidadMedidaArticuloDefecto = 1
                End If

                'CN Medida compra
                dvMedidas.RowFilter = "NMedida='" & NMedidaCompraDefecto & "'"
                If dvMedidas.Count > 0 Then
                    CantidadMedidaCompraDefecto = ExtraeCampo(dvMedidas(0).Row("Cantidad"), 1, "dd/MM/yy")
                Else
                    CantidadMedidaCompraDefecto = 1
                End If

                'CN Medida venta
                dvMedidas.RowFilter = "NMedida='" & NMedidaVentaDefecto & "'"
                If dvMedidas.Count > 0 Then
                    CantidadMedidaVentaDefecto = ExtraeCampo(dvMedidas(0).Row("Cantidad"), 1, "dd/MM/yy")
                Else
                    CantidadMedidaVentaDefecto = 1
                End If

                'CN Medida produccion
                dvMedidas.RowFilter = "NMedida='" & NMedidaProduccionDefecto & "'"
                If dvMedidas.Count > 0 Then
                    CantidadMedidaProduccionDefecto = ExtraeCampo(dvMedidas(0).Row("Cantidad"), 1, "dd/MM/yy")
                Else
                    CantidadMedidaProduccionDefecto = 1
                End If

                ' Appends a block giving the name and quantity of each of the four default
                ' measures: article, purchases, sales and production.
                InformacionMedidas = InformacionMedidas & vbNewLine & "MEDIDAS POR DEFECTO" & vbNewLine & "ARTICULO: " & NMedidaArticuloDefecto & "    CANT: " & CantidadMedidaArticuloDefecto.ToString & vbNewLine & "COMPRAS:  " & NMedidaCompraDefecto & "    CANT: " & CantidadMedidaCompraDefecto.ToString & vbNewLine & "VENTAS:  " & NMedidaVentaDefecto & "    CANT: " & CantidadMedidaVentaDefecto.ToString & vbNewLine & "PRODUCCIÓN:   " & NMedidaProduccionDefecto & "    CANT: " & CantidadMedidaProduccionDefecto.ToString
            Else
                InformacionMedidas = ""
            End If

            'Cargamos los lotes disponibles
            dtLotes = CargarTablaLotes(NArticulo, TallaActual, ColorActual, Nothing, Nothing, Nothing, Nothing)
            ' Lots are filtered by the caller's TallaActual and ColorActual, not by the Talla and
            ' Color read from the row.
            If dtLotes.Rows.Count > 0 Then
                InformacionLotes = "LOTES DISPONIBLES:" & vbNewLine
                For Each Lote As DataRow In dtLotes.Rows
                    InformacionLotes = InformacionLotes & ExtraeCampo(Lote("NLote"), "", "dd/MM/yy") & vbNewLine
                Next
            Else
                InformacionLotes = ""
            End If

            'Cargamos las ubicaciones de stock del artículo que tiene actualmente en el almacen
            dtUbicacionStock = CargarUbicacionesStockDisponible(NArticulo, TallaActual, ColorActual, NLoteActual, NAlmacenActual, TiposOrdenUbicaciones.CantidadDescendente, False, Nothing, True)
            ' Locations are requested in descending quantity order, filtered by the lot and
            ' warehouse passed in. Each line shows warehouse, aisle, row, height and quantity.
            If dtUbicacionStock.Rows.Count > 0 Then
                InformacionUbicaciones = "UBICACIONES EN ALMACEN:" & vbNewLine
                For Each Ubicacion As DataRow In dtUbicacionStock.Rows
                    InformacionUbicaciones = InformacionUbicaciones & "Alm.: " & ExtraeCampo(Ubicacion("NAlmacen"), "", "dd/MM/yy") & "   Pas.: " & ExtraeCampo(Ubicacion("NPasillo"), "", "dd/MM/yy") & "   Hil.: " & ExtraeCampo(Ubicacion("Hilera"), "", "dd/MM/yy") & "   Alt.: " & ExtraeCampo(Ubicacion("Altura"), "", "dd/MM/yy") & "   Cant.: " & ExtraeCampo(Ubicacion("Cantidad"), "", "dd/MM/yy") & vbNewLine
                Next
            Else
                InformacionUbicaciones = ""
            End If


            'Comprobamos si alguna de las tallas esta filtrada para incluirlo en el combo
            If UsarTallasColores = False Or Tallas = False Or dtTallas.Rows.Count = 1 Or ReferenciaCliente <> "" Or ReferenciaProveedor <> "" Or TallaActual <> "" Then
                ' TallaFiltrada is True when there is no size to choose: sizes are not used, the
                ' Tallas flag is off, exactly one size exists, a client or supplier reference was
                ' loaded, or the caller fixed TallaActual.
                TallaFiltrada = True
            Else
                TallaFiltrada = False
            End If

            'CN Color
            If UsarTallasColores = False Or dtColores.Rows.Count <= 1 Or ReferenciaCliente <> "" Or ReferenciaProveedor <> "" Or ColorActual <> "" Then
                ' ColorFiltrado is True when colours are not used, at most one colour exists, a
                ' client or supplier reference was loaded, or ColorActual was given.
                ColorFiltrado = True
            Else
                ColorFiltrado = False
            End If

            'CN Medidas
            If dtMedidas.Rows.Count <= 1 Or NMedidaActual <> "" Then
                ' MedidaFiltrada is True when at most one measure exists or the caller fixed
                ' NMedidaActual.
                MedidaFiltrada = True
            Else
                MedidaFiltrada = False
            End If

            'Para los articulos que se han seleccionado, se comprueba si han sido comprados por algun proveedor con una
            'cuenta de referencia
            Dim dsProveedor As New DataSet
            'Cargamos el ultimo proveedor del artículo y sus referencias
            ConsultaSQL("select top 1 pedidosentrada.NProveedor,detallepedidoentrada.ReferenciaProveedor,detallepedidoentrada.CodBarrasProveedor, Proveedores.Nombre from pedidosentrada INNER JOIN detallepedidoentrada on detallepedidoentrada.npedido=pedidosentrada.npedido INNER JOIN Proveedores ON PedidosEntrada.NProveedor=Proveedores.NProveedor  where detallepedidoentrada.narticulo='" & NArticulo & "' and detallepedidoentrada.talla='" & Replace(Talla, "'", "''") & "' and detallepedidoentrada.color='" & Replace(Color, "'", "''") & "' AND detallepedidoentrada.Origen='1'  order by pedidosentrada.fechapedido desc", dsProveedor)

            'Comprobamos si hay proveedor de ultima compra que ha suministrado el articulo
            If dsProveedor.Tables(0).Rows.Count > 0 Then
                ' The most recent purchase order line for this article, size and colour with
                ' Origen '1' gives the last supplier, and its name comes from the Proveedores
                ' join.
                NProveedorUltimo = ExtraeCampo(dsProveedor.Tables(0).Rows(0)("NProveedor"), "", "dd/MM/yy")
                NombreProveedorUltimo = ExtraeCampo(dsProveedor.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
                ' When the caller passed NProveedor, the references from the RefProveedores join
                ' are kept. Otherwise the references recorded on that last order line replace
                ' them.
                If NProveedor = "" Then
                    'Actualizamos las referencias del proveedor del ultimo pedido
                    ReferenciaProveedor = ExtraeCampo(dsProveedor.Tables(0).Rows(0)("ReferenciaProveedor"), "", "dd/MM/yy")
                    CodBarrasProveedor = ExtraeCampo(dsProveedor.Tables(0).Rows(0)("CodBarrasProveedor"), "", "dd/MM/yy")
                End If
            Else
                'En el caso que no haya proveedor de ultima compra, comprobamos si existe AL MENOS un proveedor con referencias para el articulo
                ConsultaSQL("SELECT top 1 ReferenciasProveedores.NProveedor,ReferenciasProveedores.Referencia,ReferenciasProveedores.CodBarras, Proveedores.Nombre from ReferenciasProveedores INNER JOIN Proveedores ON ReferenciasProveedores.NProveedor=Proveedores.NProveedor where ReferenciasProveedores.narticulo='" & NArticulo & "' and ReferenciasProveedores.talla='" & Replace(Talla, "'", "''") & "' and ReferenciasProveedores.color='" & Replace(Color, "'", "''") & "' ", dsProveedor)
                'Si ha encontrado proveedor actualizamos sus referencias
                If dsProveedor.Tables(0).Rows.Count > 0 Then
                    ' Without any qualifying purchase, the first ReferenciasProveedores row for
                    ' the combination supplies the supplier and, when no NProveedor was passed,
                    ' its reference and barcode.
                    NProveedorUltimo = dsProveedor.Tables(0).Rows(0)("NProveedor")
                    NombreProveedorUltimo = ExtraeCampo(dsProveedor.Tables(0).Rows(0)("Nombre"), "", "dd/MM/yy")
                    If NProveedor = "" Then
                        'Actualizamos las referencias del proveedor
                        ReferenciaProveedor = ExtraeCampo(dsProveedor.Tables(0).Rows(0)("Referencia"), "", "dd/MM/yy")
                        CodBarrasProveedor = ExtraeCampo(dsProveedor.Tables(0).Rows(0)("CodBarras"), "", "dd/MM/yy")
                    End If
                End If
            End If
        Else
            'Cargamos las propiedades con valores vacíos
            NArticulo = 0
            ' This branch does not reset TallaIngles, ColorIngles, UnidadesLector,
            ' PrecioEscandallado, NPlantillaProduccion, NPlantillaFT or Descomponer.
            ' They keep the values of the previously loaded article.
            Nombre = ""
            ' The reset branch empties each property listed here, so a failed search does not
            ' leave most of the previous article's data visible.
            NombreIngles = ""
            Referencia = ""
            Compuesto = False
            Compraventa = False
            Importacion = False
            NCategoria = ""
            NFamilia = ""
            NMarca = ""
            NTemporada = ""
            NCalidad = ""
            NSubfamilia = ""
            RefCategoria = ""
            RefFamilia = ""
            RefSubfamilia = ""
            RefMarca = ""
            RefTemporada = ""
            RefCalidad = ""
            Categoria = ""
            Familia = ""
            Subfamilia = ""
            Marca = ""
            Temporada = ""
            Calidad = ""
            TCode = ""
            UsarTallasColores = False
            Tallas = False
            NIVA = ""
            TipoIVA = ""
            ValorIVA = 0
            NModelo = ""
            NGrupoTallas = ""
            NGrupoColores = ""
            ' On reset, PreciosUnicos, MateriasPrimasUnicas and MedidasUnicas are set to True,
            ' although a loaded row passes False as their ExtraeCampo argument.
            PreciosUnicos = True
            MateriasPrimasUnicas = True
            MedidasUnicas = True
            Descatalogado = False
            ' On reset, both dates are set to today's date formatted as day/month/four-digit year.
            FechaCreacion = Now.ToString("dd/MM/yyyy")
            FechaBaja = Now.ToString("dd/MM/yyyy")
            Talla = ""
            Color = ""
            CodBarras = ""
            CodBarras2 = ""
            NMedida = ""
            'Vaciamos las medidas por defecto del articulo
            NMedidaArticuloDefecto = ""
            NMedidaCompraDefecto = ""
            NMedidaVentaDefecto = ""
            NMedidaProduccionDefecto = ""
            CantidadMedida = 1
            CantidadMedidaArticuloDefecto = 1
            CantidadMedidaCompraDefecto = 1
            CantidadMedidaVentaDefecto = 1
            CantidadMedidaProduccionDefecto = 1
            ReferenciaCliente = ""
            CodBarrasCliente = ""
            ReferenciaProveedor = ""
            CodBarrasProveedor = ""
            PrecioCoste = 0
            PrecioVenta = 0
            PrecioVentaSinOferta = 0
            PrecioVentaOferta = 0
            OfertaActiva = False
            StockMinimo = 0
            StockActual = 0
            CodigosEanAuto = False
            InformacionArticulo = ""
            InformacionTallas = ""
            InformacionColores = ""
            InformacionMedidas = ""
            InformacionUbicaciones = ""
            InformacionLotes = ""
            ' The tables are replaced with new empty DataTables rather than left as they were, so
            ' callers reading Rows.Count see 0 instead of the previous article's rows.
            dtLotes = New DataTable
            NProveedorUltimo = ""
            NombreProveedorUltimo = ""
            dtTallas = New DataTable
            dtColores = New DataTable
            dtMedidas = New DataTable
            dtUbicacionStock = New DataTable
            ' All three flags are False after a reset, unlike a loaded single-option article,
            ' where they become True.
            TallaFiltrada = False
            ColorFiltrado = False
            MedidaFiltrada = False
            CodigoIntrastat = ""
            ControlLotes = False
            ' Tasas gets a new empty table here as well, so callers always find a Tasas instance
            ' after any call.
            Tasas = New dsAplicacion.TasasDataTable

        End If
    End Sub
End Class
