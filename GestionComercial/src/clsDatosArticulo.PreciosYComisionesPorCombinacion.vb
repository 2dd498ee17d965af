' Looks up stock, movement, measure and lot records for an article's size/colour combinations, and
' works out the price and commission that apply to a combination for a customer, a tariff or a
' tariff group. Each existence check runs one query and returns True when at least one row comes
' back. Prices follow a fixed precedence: a customer-specific price first, then a tariff group,
' then an explicit or customer-derived tariff. Tariffs are chosen by
' TarifaAsignadaArticuloTablaTarifas, which walks an ordered tariff list until one holds the
' article. Throughout, the article's PreciosUnicos flag decides whether size and colour take part
' in price lookups.
Partial Public Class clsDatosArticulo

    Public Shared Function ExisteTallaEnArticulos(ByVal NGrupoTallas As String, ByVal Talla As String) As Boolean

        Dim dtTallas As New DataTable
        ' Spans every article that uses this size group, not one article, so a single stock row
        ' with this size in any of them makes the result True.
        ConsultaSQL("SELECT StockArticulos.Talla FROM Articulos INNER JOIN StockArticulos ON Articulos.NArticulo=StockArticulos.NArticulo WHERE Articulos.NGrupoTallas='" + SqlStr(NGrupoTallas) + "' AND StockArticulos.Talla='" + SqlStr(Talla) + "'", dtTallas, -1)
        If dtTallas.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function ExisteTallaEnMovimientos(ByVal NGrupoTallas As String, ByVal Talla As String, ByVal cdArticulo As String) As Boolean

        Dim dtTallas As New DataTable
        ' Unlike the stock check above, this is limited to the one article given, and it looks for
        ' movements rather than stock rows.
        ConsultaSQL("SELECT * FROM MovimientosArticulos INNER JOIN Articulos ON MovimientosArticulos.NArticulo=Articulos.NArticulo WHERE Articulos.narticulo='" & SqlStr(cdArticulo) & "' and Articulos.NGrupoTallas='" + SqlStr(NGrupoTallas) + "' AND MovimientosArticulos.Talla='" + SqlStr(Talla) + "'", dtTallas, -1)
        If dtTallas.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function ExisteColorEnArticulos(ByVal NGrupoColores As String, ByVal Color As String) As Boolean

        Dim dtColores As New DataTable
        ' Spans every article in the colour group; one stock row with the colour in any of them is
        ' enough for True.
        ConsultaSQL("SELECT StockArticulos.Color FROM Articulos INNER JOIN StockArticulos ON Articulos.NArticulo=StockArticulos.NArticulo WHERE Articulos.NGrupoColores='" + SqlStr(NGrupoColores) + "' AND StockArticulos.Color='" & SqlStr(Color) & "'", dtColores, -1)
        If dtColores.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function ExisteColorEnMovimientos(ByVal NGrupoColores As String, ByVal Color As String, ByVal cdArticulo As String) As Boolean

        Dim dtColores As New DataTable
        ' Limited to the given article; True when any of its movements carries this colour within
        ' the colour group.
        ConsultaSQL("SELECT * FROM MovimientosArticulos INNER JOIN Articulos ON MovimientosArticulos.NArticulo=Articulos.NArticulo WHERE Articulos.narticulo='" & SqlStr(cdArticulo) & "'and Articulos.NGrupoColores='" + SqlStr(NGrupoColores) + "' AND MovimientosArticulos.Color='" + SqlStr(Color) + "'", dtColores, -1)
        If dtColores.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function ExisteCombinacion(ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String) As Boolean

        Dim dtColores As New DataTable
        ' The article number goes through TextoNumerico rather than SqlStr here. The combination
        ' exists only when a stock row matches article, size and colour together.
        ConsultaSQL("SELECT StockArticulos.Talla,StockArticulos.Color FROM StockArticulos WHERE StockArticulos.NArticulo='" & TextoNumerico(NArticulo, "0", -1, False) & "' AND StockArticulos.Talla='" & SqlStr(Talla) & "' AND StockArticulos.Color='" & SqlStr(Color) & "'", dtColores, -1)
        If dtColores.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function ExisteMedida(ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String, ByVal NMedida As String) As Boolean

        Dim dtMedidas As New DataTable
        ' A measure belongs to one exact article, size and colour combination; all four values
        ' must match.
        ConsultaSQL("SELECT NMedida FROM MedidasArticulos WHERE NArticulo='" & TextoNumerico(NArticulo, "0", -1, False) & "' AND Talla='" & SqlStr(Talla) & "' AND Color='" & SqlStr(Color) & "' AND NMedida='" & SqlStr(NMedida) & "'", dtMedidas, -1)
        If dtMedidas.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Shared Function CantidadMedidaCombinacion(ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String, _
                                                     ByVal NMedida As String) As Decimal
        Dim dtMedidas As New DataTable
        ' Reads the quantity stored for this measure on the combination.
        ConsultaSQL("SELECT Cantidad FROM MedidasArticulos WHERE NArticulo='" & TextoNumerico(NArticulo, "0", -1, False) & "' AND Talla='" & SqlStr(Talla) & "' AND Color='" & SqlStr(Color) & "' AND NMedida='" & SqlStr(NMedida) & "'", dtMedidas, -1)
        If dtMedidas.Rows.Count > 0 Then
            Return ExtraeCampo(dtMedidas.Rows(0)("Cantidad"), 1, "dd/MM/yy")
        Else
            ' With no measure row the quantity is 1, so callers that multiply by it leave the
            ' amount unchanged.
            Return 1
        End If

    End Function

    Public Shared Function LoteValidado(ByVal NArticulo As String, _
                                        ByVal Talla As String, _
                                        ByVal Color As String, _
                                        ByVal NLote As String) As Boolean

        Dim dtValidacion As New DataTable
        ' Only the first configuration row is read; with no configuration rows, validation is not
        ' required and every lot passes.
        ConsultaSQL("SELECT * FROM ConfiguracionValidacionLotesOrden", dtValidacion, -1)
        If dtValidacion.Rows.Count > 0 Then
            ' When RequerirValidacion is False or empty in the first row, the lot is accepted
            ' without checking ValidacionLotesSalida.
            Dim RequerirValidacion As Boolean = ExtraeCampo(dtValidacion.Rows(0)("RequerirValidacion"), False, "dd/MM/yy")
            If RequerirValidacion Then
                'Venimos de un tipo de control de las ubicaciones
                dtValidacion = New DataTable
                ' Validation is required, so the lot passes only if a row for this exact article,
                ' size, colour and lot is present in ValidacionLotesSalida.
                ConsultaSQL("SELECT * FROM ValidacionLotesSalida WHERE NArticulo='" & TextoNumerico(NArticulo, "0", -1, False) & "' AND Talla='" & SqlStr(Talla) & "' AND Color='" & SqlStr(Color) & "' AND NLote='" & SqlStr(NLote) & "'", dtValidacion, -1)
                If dtValidacion.Rows.Count > 0 Then
                    Return True
                Else
                    Return False
                End If
            Else
                Return True
            End If
        Else
            Return True
        End If

    End Function

    Public Shared Function ExisteLote(ByVal NArticulo As String, ByVal Talla As String, ByVal Color As String, ByVal NLote As String) As Boolean

        Dim dtLote As New DataTable
        ' A lot exists when StockUbicacion has a row for it on this combination; the row can be in
        ' any location.
        ConsultaSQL("SELECT NLote FROM StockUbicacion WHERE NArticulo='" & TextoNumerico(NArticulo, "0", -1, False) & "' AND Talla='" & SqlStr(Talla) & "' AND Color='" & SqlStr(Color) & "' AND NLote='" & SqlStr(NLote) & "'", dtLote, -1)
        If dtLote.Rows.Count > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

#Region "Procedimientos Delegados"
    ''' <summary>
    ''' Opens the combination picker for the article. The return value is an empty table when the
    ''' user does not confirm with OK, so callers can test its row count.
    ''' </summary>
    Public Function AñadirCombinaciones(ByVal NArticulo As String) As dsAplicacion.CombinacionesArticuloDataTable

        Dim dlgAgregarCombinaciones As dlgAgregarArticuloCombinaciones
        Dim dtCombinacionesSeleccionadas As New dsAplicacion.CombinacionesArticuloDataTable

        dlgAgregarCombinaciones = New dlgAgregarArticuloCombinaciones
        dlgAgregarCombinaciones.NArticulo = NArticulo
        If dlgAgregarCombinaciones.ShowDialog = Windows.Forms.DialogResult.OK Then
            dtCombinacionesSeleccionadas = dlgAgregarCombinaciones.CombinacionesSeleccionadas
        End If
        ' The selected combinations are read before the dialog is disposed.
        dlgAgregarCombinaciones.Dispose()
        Return dtCombinacionesSeleccionadas
    End Function
#End Region

#Region "Precios y Comisiones por Combinación"

    ''' <summary>
    ''' Precedence: a price set for this customer and article comes first. Without one,
    ''' NGrupoTarifas takes over if given. Otherwise nTarifa is used, or the customer's own tariff
    ''' when nTarifa is empty.
    ''' </summary>
    Public Shared Function PrecioCombinacionCliente(ByVal NCliente As String,
                                            ByVal NArticulo As String,
                                            ByVal Talla As String,
                                            ByVal Color As String,
                                            Optional ByVal nTarifa As String = "",
                                            Optional ByVal NGrupoTarifas As String = "") As strDetallePrecioCombinacionArticulo

        Dim dtPrecio As New DataTable
        Dim PreciosUnicos As Boolean = True

        ' PreciosUnicos starts as True, so an unknown article falls back to the per-article lookup
        ' that ignores size and colour.
        ConsultaSQL("SELECT PreciosUnicos FROM Articulos WHERE NArticulo='" & SqlStr(NArticulo) & "'", dtPrecio, -1)
        If dtPrecio.Rows.Count > 0 Then
            PreciosUnicos = ExtraeCampo(dtPrecio.Rows(0)("PreciosUnicos"), True, "dd/MM/yy")
        End If

        If PreciosUnicos Then
            ' With single prices, size and colour are ignored and any one price row for the
            ' customer and article is used.
            ConsultaSQL("Select TOP 1 Precio from PreciosClientes Where NCliente='" & SqlStr(NCliente) & "' and NArticulo='" & SqlStr(NArticulo) & "'", dtPrecio, -1)
        Else
            ' Per-combination prices need an exact size and colour match. ISNULL maps stored NULLs
            ' to '' so that an empty Talla or Color matches rows saved without one.
            ConsultaSQL("Select Precio from PreciosClientes Where NCliente='" & SqlStr(NCliente) & "' and NArticulo='" & SqlStr(NArticulo) & "' and ISNULL(Talla,'')='" & SqlStr(Talla) & "' and ISNULL(Color,'')='" & SqlStr(Color) & "'", dtPrecio, -1)
        End If

        If dtPrecio.Rows.Count > 0 Then
            Dim Detalle As New strDetallePrecioCombinacionArticulo
            Detalle.Precio = ExtraeCampo(dtPrecio.Rows(0)("Precio"), 0, "dd/MM/yy")
            ' Customer prices carry no offer, so the offer fields are always cleared on this path.
            Detalle.PrecioOferta = 0
            Detalle.OfertaActiva = False
            Return Detalle
        Else
            If NGrupoTarifas <> "" Then
                ' The string group number is passed to an Integer parameter and converted
                ' implicitly.
                Return PrecioCombinacionGrupoTarifas(NGrupoTarifas, NArticulo, Talla, Color)
            Else
                ' An empty nTarifa is replaced by the first of the customer's tariffs that holds
                ' the article; 0 means none was found.
                If nTarifa = "" Then nTarifa = NTarifaCombinacionCliente(NCliente, NArticulo, Talla, Color)
                Return PrecioCombinacionTarifa(nTarifa, NArticulo, Talla, Color)
            End If
        End If

    End Function

    Public Shared Function PrecioCombinacionGrupoTarifas(ByVal NGrupoTarifas As Integer,
                                                         ByVal NArticulo As String,
                                                         ByVal Talla As String,
                                                         ByVal Color As String,
                                                         Optional ByVal Conex As System.Data.SqlClient.SqlConnection = Nothing) As strDetallePrecioCombinacionArticulo

        ' The caller's connection is passed on to both steps so tariff resolution and the price
        ' read use the same connection.
        If Conex Is Nothing Then Conex = Conexion
        ' Returns 0 when no tariff in the group holds the article, and PrecioCombinacionTarifa
        ' then gives a zero price.
        Dim NTarifa As Integer = NTarifaCombinacionGrupoTarifas(NGrupoTarifas, NArticulo, Talla, Color, Conex)
        Return PrecioCombinacionTarifa(NTarifa, NArticulo, Talla, Color, Conex)
    End Function

    Public Shared Function PrecioCombinacionTarifa(ByVal NTarifa As Integer,
                                                   ByVal NArticulo As String,
                                                   ByVal Talla As String,
                                                   ByVal Color As String,
                                                   Optional ByVal Conex As System.Data.SqlClient.SqlConnection = Nothing) As strDetallePrecioCombinacionArticulo

        Dim Precio As New clsDatosArticulo.strDetallePrecioCombinacionArticulo

        ' A tariff of 0 or less, which is what tariff resolution returns when nothing matches,
        ' yields a zero price with no offer, without querying.
        If NTarifa > 0 Then
            Dim dtPrecio As New DataTable
            Dim PreciosUnicos As Boolean = True
            If Conex Is Nothing Then Conex = Conexion

            ConsultaSQL("SELECT PreciosUnicos FROM Articulos WHERE NArticulo='" & SqlStr(NArticulo) & "'", dtPrecio, Conex)
            If dtPrecio.Rows.Count > 0 Then
                PreciosUnicos = ExtraeCampo(dtPrecio.Rows(0)("PreciosUnicos"), True, "dd/MM/yy")
            End If

            If PreciosUnicos Then
                ' Single-price articles take any one tariff row for the article, whatever its size
                ' and colour.
                ConsultaSQL("Select TOP 1 Precio,PrecioOferta,OfertaActiva from TarifasArticulos Where NTarifa='" & NTarifa & "' and NArticulo='" & SqlStr(NArticulo) & "'", dtPrecio, Conex)
            Else
                ' Per-combination articles need the exact size and colour, with NULLs treated as
                ' empty strings.
                ConsultaSQL("Select Precio,PrecioOferta,OfertaActiva from TarifasArticulos Where NTarifa='" & NTarifa & "' and NArticulo='" & SqlStr(NArticulo) & "' and ISNULL(Talla,'')='" & SqlStr(Talla) & "' and ISNULL(Color,'')='" & SqlStr(Color) & "'", dtPrecio, Conex)
            End If

            If dtPrecio.Rows.Count > 0 Then
                Precio.Precio = ExtraeCampo(dtPrecio.Rows(0)("Precio"), 0, "dd/MM/yy")
                Precio.PrecioOferta = ExtraeCampo(dtPrecio.Rows(0)("PrecioOferta"), 0, "dd/MM/yy")
                Precio.OfertaActiva = ExtraeCampo(dtPrecio.Rows(0)("OfertaActiva"), False, "dd/MM/yy")
            Else
                ' The article is not in this tariff, so the result is zero rather than an error.
                Precio.Precio = 0
                Precio.PrecioOferta = 0
                Precio.OfertaActiva = False
            End If
        Else
            Precio.Precio = 0
            Precio.PrecioOferta = 0
            Precio.OfertaActiva = False
        End If

        Return Precio
    End Function

    Public Shared Function ComisionCombinacionCliente(ByVal NCliente As String,
                                              ByVal NArticulo As String,
                                              ByVal Talla As String,
                                              ByVal Color As String,
                                              ByVal Dto1 As Decimal, _
                                              ByVal Dto2 As Decimal, _
                                              ByVal TipoCalculoDtoComercial As TiposCalculoDescuentoComercial, _
                                              ByVal Oferta As Boolean,
                                              Optional ByVal NTarifaGrupo As Integer = -1) As Decimal

        Dim Comision As Decimal
        Dim NTarifaCliente As Integer
        Dim dtComision As DataTable
        Dim DtoAplicado As Decimal
        Dim PorcentajeDto As Decimal

        ' With any commission type other than the two handled here, Comision keeps its Decimal
        ' default of 0.
        Select Case Aplicacion.TipoComision
            Case clsAplicacion.TiposComisiones.ComisionesTarifas
                ' Tariff choice: with no group value the customer's tariff is used. In group mode
                ' the group's first tariff holding the article is used. Otherwise NTarifaGrupo is
                ' itself taken as the tariff number.
                If NTarifaGrupo <= 0 Then
                    NTarifaCliente = clsDatosArticulo.NTarifaCombinacionCliente(NCliente, NArticulo, Talla, Color)
                Else
                    If Aplicacion.FuncionamientoGruposTarifas Then
                        NTarifaCliente = NTarifaCombinacionGrupoTarifas(NTarifaGrupo, NArticulo, Talla, Color)
                    Else
                        NTarifaCliente = NTarifaGrupo
                    End If
                End If


                If NTarifaCliente > 0 Then
                    dtComision = New DataTable
                    ConsultaSQL("SELECT Comision,ComisionOferta,ComisionBaremos FROM Tarifas WHERE NTarifa='" + NTarifaCliente.ToString + "'", dtComision, -1)

                    If dtComision.Rows.Count > 0 Then
                        ' ComisionBaremos makes the commission depend on the total discount
                        ' granted, looked up in bands, instead of the tariff's flat
                        ' Comision/ComisionOferta.
                        If ExtraeCampo(dtComision.Rows(0)("ComisionBaremos"), False, "dd/MM/yy") = True Then
                            If TipoCalculoDtoComercial = clsDatosArticulo.TiposCalculoDescuentoComercial.DescuentosEnCascada Then
                                ' Cascade: each discount applies to what remains after the
                                ' previous one. Dto1=10 and Dto2=5 give 0.90*0.95=0.855 of the
                                ' price.
                                DtoAplicado = (1 - (Dto1 / 100)) * (1 - (Dto2 / 100))
                            Else
                                ' Additive: the discounts are summed first. Dto1=10 and Dto2=5
                                ' give 1-0.15=0.85 of the price.
                                DtoAplicado = (1 - ((Dto1 + Dto2) / 100))
                            End If
                            ' Converts the remaining fraction back to a discount percentage: 0.855
                            ' gives 14.5, 0.85 gives 15.
                            PorcentajeDto = 100 * (1 - DtoAplicado)

                            dtComision = New DataTable
                            ' Str always writes a period as decimal separator and puts a leading
                            ' space on positive numbers, e.g. " 14.5". When bands overlap, the one
                            ' with the lowest Indice wins because only the first row is read.
                            ConsultaSQL("SELECT Comision,ComisionOferta FROM BaremosComisionesTarifas WHERE NTarifa='" & NTarifaCliente.ToString & "' AND '" & Str(PorcentajeDto) & "' BETWEEN DtoInferior AND DtoSuperior ORDER BY Indice", dtComision, -1)

                            If dtComision.Rows.Count > 0 Then
                                If Oferta Then
                                    Comision = ExtraeCampo(dtComision.Rows(0)("ComisionOferta"), 0, "dd/MM/yy")
                                Else
                                    Comision = ExtraeCampo(dtComision.Rows(0)("Comision"), 0, "dd/MM/yy")
                                End If
                            Else
                                ' A discount outside every band earns no commission.
                                Comision = 0
                            End If
                        Else
                            ' Flat tariff commission: the offer rate applies when the line is sold
                            ' on offer.
                            If Oferta Then
                                Comision = ExtraeCampo(dtComision.Rows(0)("ComisionOferta"), 0, "dd/MM/yy")
                            Else
                                Comision = ExtraeCampo(dtComision.Rows(0)("Comision"), 0, "dd/MM/yy")
                            End If
                        End If
                    Else
                        Comision = 0
                    End If
                Else
                    Comision = 0
                End If

            Case clsAplicacion.TiposComisiones.ComisionesRepresentantes
                dtComision = New DataTable
                ' Representative mode takes the commission of the customer's representative and
                ' ignores the article, the discounts and the offer flag.
                ConsultaSQL("Select Comision From Representantes INNER JOIN Clientes ON Clientes.NRepresentante=Representantes.NRepresentante Where NCliente='" & SqlStr(NCliente) & "'", dtComision, -1)

                If dtComision.Rows.Count > 0 Then
                    Comision = ExtraeCampo(dtComision.Rows(0)("Comision"), 0, "dd/MM/yy")
                Else
                    Comision = 0
                End If
        End Select

        Return Comision
    End Function

    Public Shared Function NTarifaCombinacionCliente(ByVal NCliente As String,
                                             ByVal NArticulo As String,
                                             ByVal Talla As String,
                                             ByVal Color As String) As Integer

        Dim dtGrupoTarifas As New DataTable
        ' Without tariff groups the customer has a single tariff. A NULL there makes
        ' TarifaAsignadaArticuloTablaTarifas fall back to the default tariffs.
        If Aplicacion.FuncionamientoGruposTarifas = False Then
            'Buscamos el precio con la tarifa del cliente
            ConsultaSQL("Select NTarifa from Clientes Where NCliente='" & SqlStr(NCliente) & "'", dtGrupoTarifas, -1)
        Else 'Buscamos el precio con el grupo de tarifas asignado
            ' The RIGHT OUTER JOINs keep a row for the customer even without a group or with an
            ' empty group. That row has a NULL NTarifa, which triggers the default-tariff
            ' fallback. The group's tariffs are tried in Indice order.
            ConsultaSQL("Select DetalleGruposTarifas.NTarifa FROM DetalleGruposTarifas " +
                            "RIGHT OUTER JOIN GruposTarifas ON DetalleGruposTarifas.NGrupo = GruposTarifas.NGrupo " +
                            "RIGHT OUTER JOIN Clientes ON GruposTarifas.NGrupo = Clientes.NGrupoTarifa " +
                            "Where NCliente='" & SqlStr(NCliente) & "' " +
                            "ORDER BY DetalleGruposTarifas.Indice", dtGrupoTarifas, -1)
        End If

        Return clsDatosArticulo.TarifaAsignadaArticuloTablaTarifas(dtGrupoTarifas, NArticulo, Talla, Color)

    End Function

    Public Shared Function NTarifaCombinacionGrupoTarifas(ByVal NGrupoTarifas As Integer,
                                                      ByVal NArticulo As String,
                                                      ByVal Talla As String,
                                                      ByVal Color As String,
                                                      Optional ByVal Conex As System.Data.SqlClient.SqlConnection = Nothing) As Integer

        Dim dtGrupoTarifas As New DataTable
        If Conex Is Nothing Then Conex = Conexion
        ' No joins here, so a group with no tariffs returns no rows and the result is 0, with no
        ' default-tariff fallback.
        ConsultaSQL("Select DetalleGruposTarifas.NTarifa FROM DetalleGruposTarifas " +
                        "Where NGrupo='" & NGrupoTarifas & "' " +
                        "ORDER BY DetalleGruposTarifas.Indice", dtGrupoTarifas, Conex)
        Return clsDatosArticulo.TarifaAsignadaArticuloTablaTarifas(dtGrupoTarifas, NArticulo, Talla, Color, Conex)
    End Function

    ''' <summary>
    ''' Returns the first tariff in dtTarifas, in row order, that holds the article (or the exact
    ''' combination when prices are per combination). Returns 0 when none does or when dtTarifas is
    ''' empty.
    ''' </summary>
    Public Shared Function TarifaAsignadaArticuloTablaTarifas(ByVal dtTarifas As DataTable,
                                                         ByVal NArticulo As String,
                                                         ByVal Talla As String,
                                                         ByVal Color As String,
                                                         Optional ByVal Conex As System.Data.SqlClient.SqlConnection = Nothing) As Integer
        Dim dtTarifasArticulo As DataTable
        Dim dtPrecio As New DataTable
        Dim PreciosUnicos As Boolean = True
        If Conex Is Nothing Then Conex = Conexion

        ' Read once before the loop so every candidate tariff is checked with the same matching
        ' rule.
        ConsultaSQL("SELECT PreciosUnicos FROM Articulos WHERE NArticulo='" & SqlStr(NArticulo) & "'", dtPrecio, Conex)
        If dtPrecio.Rows.Count > 0 Then
            PreciosUnicos = ExtraeCampo(dtPrecio.Rows(0)("PreciosUnicos"), True, "dd/MM/yy")
        End If


        If dtTarifas.Rows.Count > 0 Then
            ' Only the first row is tested for NULL. A NULL there, from an unassigned tariff or
            ' missing group, swaps the whole list for every tariff marked Defecto.
            If IsDBNull(dtTarifas.Rows(0).Item(0)) Then
                dtTarifas = New DataTable
                ConsultaSQL("Select NTarifa from Tarifas Where Defecto='True'", dtTarifas, Conex)
            End If

            For Each Fila As DataRow In dtTarifas.Rows
                Dim NumeroTarifa As String
                NumeroTarifa = Fila("NTarifa")

                'Buscamos si la tarifa contiene el artículo que estamos buscando
                dtTarifasArticulo = New DataTable

                If PreciosUnicos Then
                    ' For single-price articles any row for the article in this tariff counts,
                    ' whatever its size and colour.
                    ConsultaSQL("Select TOP 1 NTarifa from TarifasArticulos Where NTarifa='" & SqlStr(NumeroTarifa) & "' and NArticulo='" & SqlStr(NArticulo) & "'", dtTarifasArticulo, Conex)
                Else
                    ' Per-combination articles count only if this tariff prices the exact size and
                    ' colour, with NULLs compared as empty strings.
                    ConsultaSQL("Select NTarifa from TarifasArticulos Where NTarifa='" & SqlStr(NumeroTarifa) & "' and NArticulo='" & SqlStr(NArticulo) & "' and ISNULL(Talla,'')='" & SqlStr(Talla) & "' and ISNULL(Color,'')='" & SqlStr(Color) & "'", dtTarifasArticulo, Conex)
                End If

                If dtTarifasArticulo.Rows.Count > 0 Then
                    ' The first match ends the search, so list order (Indice for groups) sets the
                    ' priority between tariffs.
                    Return CInt(NumeroTarifa)
                End If
            Next
            Return 0
        Else
            Return 0
        End If

    End Function

#End Region

End Class
