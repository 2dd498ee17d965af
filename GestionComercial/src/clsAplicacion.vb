' Loads the application-wide settings once, in the constructor, from the first row of
' ConfiguracionGeneral, ConfiguracionEntradaSalidaStock and DatosEmpresa, each read through
' ConsultaSQL and then field by field through ExtraeCampo. When a table returns no rows, the
' matching block assigns fixed values instead, mostly the same ones passed as the second
' ExtraeCampo argument. Some values are derived rather than read: the decimal format patterns, the
' barcode reading mode and the order-priority flag. The results live in public fields that other
' classes read. Nothing in the class reloads them, so later table changes only appear in a new
' instance. Option Strict Off allows the implicit narrowing from ExtraeCampo results into typed
' fields and enums.
Option Strict Off
Option Explicit On

Public Class clsAplicacion

    ''' <summary>
    ''' Two-level ordering rule for stock, one pair for entries and one for exits. The first level
    ''' picks the criterion (quantity or location height) and the second picks the direction. The
    ''' constructor defaults entries to CantidadStock/MenorCantidad and exits to
    ''' CantidadStock/MayorCantidad.
    ''' </summary>
    Structure strConfigPrioridadEntradaSalidaStock
        Dim PrioridadPrimeraEntrada As TiposPrioridadPrimeraStock
        Dim PrioridadSegundaEntrada As TiposPrioridadSegundaStock
        Dim PrioridadPrimeraSalida As TiposPrioridadPrimeraStock
        Dim PrioridadSegundaSalida As TiposPrioridadSegundaStock
    End Structure
    Enum TiposPrioridadPrimeraStock
        CantidadStock
        AlturaUbicacion
    End Enum
    Enum TiposPrioridadSegundaStock
        MenorCantidad
        MayorCantidad
    End Enum
    ''' <summary>
    ''' The three real modes are 0, 1 and 3; every other member is an alias of one of them. Because
    ''' of the gap, the stored configuration value 2 is translated to LecturaSeparador in the
    ''' constructor rather than cast directly.
    ''' </summary>
    Enum TipoLect
        LecturaNormal
        LecturaCompuesta
        LecturaSeparador = 3
        ' The reading forms name the same three modes in their own words: the whole read is a
        ' barcode (normal), fields at fixed positions (compuesta), fields split by a separator.
        LecturaCompleta = LecturaNormal
        SOLO_CODIGO_BARRAS = LecturaNormal
        SoloCB = LecturaNormal
        CódigoBarras = LecturaNormal
        Codigo_de_Barras = LecturaNormal
        Referencia = LecturaNormal
        Identica = LecturaNormal
        LecturaReducida = LecturaCompuesta
        CODIGO_ARTICULO_CANTIDAD_FRASE = LecturaCompuesta
        SoloRC1Ini_Fin = LecturaCompuesta
        Fija = LecturaCompuesta
        RefConcText = LecturaCompuesta
        Referencia_Cantidad_Concepto = LecturaCompuesta
        Personalizada = LecturaCompuesta
        CODIGO_INDICE_EXTERNA = LecturaSeparador
        VariosRC1 = LecturaSeparador
        CodDelimitados = LecturaSeparador
    End Enum
    Enum TiposLiquidaciones
        LiquidacionVencimientos
        LiquidacionFacturas
    End Enum
    Enum TiposComisiones
        ComisionesTarifas
        ComisionesRepresentantes
    End Enum
    ''' <summary>
    ''' Filled from the DatosEmpresa table. CabeceraDocumentos comes from the column "Texto" and
    ''' PieDocumentos from "pieFactura", so the field names do not match the columns.
    ''' </summary>
    Structure strDatosEmpresa

        Dim Nombre As String
        Dim Cif As String
        Dim Direccion As String
        Dim Poblacion As String
        Dim CPostal As String
        Dim Provincia As String
        Dim Pais As String
        Dim Telefono As String
        Dim Logo As Image
        Dim NombreComercialCliente As Boolean
        Dim CabeceraDocumentos As String
        Dim PieDocumentos As String
        Dim NDivisa As Integer
        Dim SimboloDivisa As String
        Dim NombreDivisa As String
    End Structure
    ''' <summary>
    ''' NumDigitos* hold the digit counts read from configuration. Decim* are format patterns built
    ''' from those counts after all loading is done.
    ''' </summary>
    Structure strDecimales
        Dim DecimVenta As String
        Dim DecimCompra As String
        Dim NumDigitosVenta As Integer
        Dim NumDigitosCompra As Integer
    End Structure
    Public ConfigEntradaSalidaStock As strConfigPrioridadEntradaSalidaStock
    Public Decimales As strDecimales
    Public FuncionamientoGruposTarifas As Boolean
    Public TipoCalculoDescuentoComercial As clsDatosArticulo.TiposCalculoDescuentoComercial
    Public TipoLiquidacion As TiposLiquidaciones
    Public TipoComision As TiposComisiones
    Public TipoImpresionFacturas As Integer
    Public TipoAlbaranadoPreparacionesPedidos As clsPreparacionPedidos.TiposAlbaranado
    Public IdiomaImpresionFacturas As Integer
    Public CargarStockDisponibleAlbaranarPedidos As Boolean
    Public ControlarPrioridadPedidos As Boolean
    Public BloquearSalidasSinStock As Boolean
    Public ImpresionAlbaranesPreparacionSolicitarDiseño As Boolean

    ''' <summary>
    ''' These DataTables start empty for each new instance and the constructor never fills them.
    ''' They act as in-memory holders that other code populates.
    ''' </summary>
    Public ColaImpresionEtiquetasArticulos As New dsAplicacion.ColaImpresionEtiquetasArticulosDataTable
    Public ColaImpresionEtiquetasMateriasPrimasArticulo As New dsAplicacion.ColaImpresionEtiquetasMateriasPrimasArticuloDataTable
    Public ColaImpresionEtiquetasMateriasPrimas As New dsAplicacion.ColaImpresionEtiquetasMateriasPrimasDataTable
    Public ImagenesImpresionEtiquetasArticulos As New dsAplicacion.ImagenesArticulosEtiquetasDataTable
    Public FichaTecnicaImpresionEtiquetasArticulos As New dsAplicacion.FTArticulosEtiquetasDataTable
    Public FichaTecnicaImpresionEtiquetasMateriasPrimas As New dsAplicacion.FTMateriasPrimasEtiquetasDataTable
    Public PermitirLotes As Boolean
    Public ColaImpresionEtiquetasUnidadProduccion As New dsAplicacion.ColaImpresionEtiquetasUnidadProduccionDataTable
    Public ColaImpresionEnvasesProduccion As New dsAplicacion.ColaImpresionEtiquetasEnvaseProduccionDataTable
    Public MostrarSeriesOcultas As Boolean

    Public DatosEmpresa As strDatosEmpresa
    Public TipoLecturaCB As TipoLect
    ''' <summary>
    ''' Positions used by the compuesta reading mode: start and end of the reference, quantity and
    ''' concept fields, plus the quantity's decimal count. All of them default to 0 when no
    ''' configuration row exists.
    ''' </summary>
    Public RefIniCB As Integer
    Public RefFinCB As Integer
    Public CantIniCB As Integer
    Public CantFinCB As Integer
    Public CantDecCB As Integer
    Public TextoConcepto As String
    Public ConcIniCB As Integer
    Public ConcFinCB As Integer
    Public SerieAlbSalidaPProd As String
    Public SerieAlbEntradaProd As String
    Public SeparadorCB As String
    ''' <summary>
    ''' Field indices used by the separator reading mode, with SeparadorCB as the delimiter between
    ''' fields.
    ''' </summary>
    Public IndiceRefCB As Integer
    Public IndiceLoteCB As Integer
    Public IndiceCodCB As Integer
    Public IndiceCantCB As Integer
    Public DescomponerPedidos As Boolean
    Public OmitirPedidosProveedor As Boolean
    Public MismaNumeracion As Boolean
    Public DigitosNFactura As Integer
    Sub New()
        Dim DatosConfiguracionGeneral As New DataTable
        Dim DatosUsuario As DataTable
        Dim fila As DataRow
        Dim Divisa As clsDivisa
        Dim RowEmpresa As DataRow
        Dim Modo As Object


        ' Only Rows(0) is ever read, so any extra configuration rows are ignored.
        ConsultaSQL("Select * from ConfiguracionGeneral", DatosConfiguracionGeneral, -1)
        If DatosConfiguracionGeneral.Rows.Count > 0 Then
            'Numero de decimales de precio de compra y de venta
            Decimales.NumDigitosCompra = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("DecimalesCompras"), 2, "dd/MM/yy")
            Decimales.NumDigitosVenta = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("DecimalesVentas"), 2, "dd/MM/yy")
            'Estado Funcionamiento Grupos de Tarifas
            FuncionamientoGruposTarifas = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("AplicarGruposTarifas"), False, "dd/MM/yy")
            'Tipo calculo descuento comercial
            TipoCalculoDescuentoComercial = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("TipoCalculoDescuentoComercial"), clsDatosArticulo.TiposCalculoDescuentoComercial.SumaDescuentos, "dd/MM/yy")


            'Realizar Liquidacion por facturas o por vencimientos
            TipoLiquidacion = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("TipoLiquidacion"), TiposLiquidaciones.LiquidacionVencimientos, "dd/MM/yy")

            'Calcular Comision por tarifas o por representante
            TipoComision = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("TipoComision"), TiposComisiones.ComisionesTarifas, "dd/MM/yy")

            'Tipo impresion facturas
            TipoImpresionFacturas = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("TipoImpresionFacturas"), 0, "dd/MM/yy")

            'Albaranar preparaciones pedido por cliente
            TipoAlbaranadoPreparacionesPedidos = IIf(ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("AlbaranarPreparacionesPedidosPorCliente"), False, "dd/MM/yy"), clsPreparacionPedidos.TiposAlbaranado.Cliente, clsPreparacionPedidos.TiposAlbaranado.Pedido)

            'Idioma impresion facturas
            IdiomaImpresionFacturas = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("IdiomaImpresionFacturas"), 0, "dd/MM/yy")
            'Cargar stock disponible en albaranar pedidos
            CargarStockDisponibleAlbaranarPedidos = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("CargarStockDisponibleAlbaranarPedidos"), False, "dd/MM/yy")
            'Bloquear salidas sin stock
            BloquearSalidasSinStock = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("BloquearSalidasSinStock"), False, "dd/MM/yy")
            'Descomponer Pedidos multiples de ventas
            DescomponerPedidos = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("DescomponerPedidos"), False, "dd/MM/yy")
            'Omitir PP a la hora de sumar stock backorder
            OmitirPedidosProveedor = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("OmitirPedidosProveedor"), False, "dd/MM/yy")
            'Misma numeracion
            MismaNumeracion = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("MismaNumeracion"), False, "dd/MM/yy")

            'Controlar prioridad al servir pedidos
            If CargarStockDisponibleAlbaranarPedidos Then
                ' The stored priority flag only counts when available stock is loaded. Otherwise
                ' it is forced to False whatever the column holds, so code reading
                ' ControlarPrioridadPedidos never sees True without
                ' CargarStockDisponibleAlbaranarPedidos also being True.
                ControlarPrioridadPedidos = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("ControlarPrioridadAlServirPedido"), False, "dd/MM/yy")
            Else
                ControlarPrioridadPedidos = False
            End If


            'Impresion albaranes preparacion solicitar diseño
            ImpresionAlbaranesPreparacionSolicitarDiseño = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("ImpresionAlbaranesPreparacionSolicitarDiseño"), False, "dd/MM/yy")

            'Establecer tipo de lectura
            Modo = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("TipoLecturaCodigoBarras"), 0, "dd/MM/yy")
            ' Modo is an Object, so these comparisons are late-bound under Option Strict Off. A
            ' stored value of 2 maps to LecturaSeparador, whose numeric value is 3. Any value
            ' outside 0 to 2 leaves TipoLecturaCB at its field default of 0, which is
            ' LecturaNormal.
            If Modo = 0 Then
                TipoLecturaCB = TipoLect.LecturaNormal
            ElseIf Modo = 1 Then
                TipoLecturaCB = TipoLect.LecturaCompuesta
            ElseIf Modo = 2 Then
                TipoLecturaCB = TipoLect.LecturaSeparador
            End If

            'Parametros en caso de lectura compuesta
            RefIniCB = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("RefIni"), 0, "dd/MM/yy")
            RefFinCB = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("RefFin"), 0, "dd/MM/yy")
            CantIniCB = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("CantIni"), 0, "dd/MM/yy")
            CantFinCB = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("CantFin"), 0, "dd/MM/yy")
            CantDecCB = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("CantDec"), 0, "dd/MM/yy")
            ConcIniCB = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("ConcIni"), 0, "dd/MM/yy")
            ConcFinCB = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("ConcFin"), 0, "dd/MM/yy")

            'Parametros en caso de lectura con separador
            SeparadorCB = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("SeparadorLectCB"), "", "dd/MM/yy")
            IndiceRefCB = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("IndiceRef"), 0, "dd/MM/yy")
            IndiceCantCB = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("IndiceCant"), 0, "dd/MM/yy")
            IndiceLoteCB = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("IndiceLote"), 0, "dd/MM/yy")
            IndiceCodCB = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("IndiceCodigo"), 0, "dd/MM/yy")

            TextoConcepto = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("TextoAñadirConcepto"), "", "dd/MM/yy")

            'Serie albaranes de salida en produccion
            SerieAlbSalidaPProd = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("SerieAlbSalidaPProduccion"), "", "dd/MM/yy")

            'Serie albaranes de entrada en produccion
            SerieAlbEntradaProd = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("SerieAlbEntradaProduccion"), "", "dd/MM/yy")

            PermitirLotes = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("PermitirLotes"), False, "dd/MM/yy")

            'Numero digitos numeracion facturas
            DigitosNFactura = ExtraeCampo(DatosConfiguracionGeneral.Rows(0)("DigitosNFactura"), 4, "dd/MM/yy")
        Else
            ' DescomponerPedidos, OmitirPedidosProveedor and BloquearSalidasSinStock are not
            ' assigned in this branch. They keep the Boolean field default of False, which matches
            ' the other defaults.
            Decimales.NumDigitosCompra = 2
            Decimales.NumDigitosVenta = 2
            FuncionamientoGruposTarifas = False
            TipoCalculoDescuentoComercial = clsDatosArticulo.TiposCalculoDescuentoComercial.SumaDescuentos
            TipoLiquidacion = TiposLiquidaciones.LiquidacionVencimientos
            TipoComision = TiposComisiones.ComisionesTarifas
            TipoImpresionFacturas = 0
            TipoAlbaranadoPreparacionesPedidos = clsPreparacionPedidos.TiposAlbaranado.Pedido
            IdiomaImpresionFacturas = 0
            CargarStockDisponibleAlbaranarPedidos = False
            ControlarPrioridadPedidos = False
            ImpresionAlbaranesPreparacionSolicitarDiseño = False
            TipoLecturaCB = TipoLect.LecturaNormal
            RefIniCB = 0
            RefFinCB = 0
            CantIniCB = 0
            CantFinCB = 0
            CantDecCB = 0
            ConcIniCB = 0
            ConcFinCB = 0
            SeparadorCB = ""
            IndiceRefCB = 0
            IndiceLoteCB = 0
            IndiceCodCB = 0
            IndiceCantCB = 0
            TextoConcepto = ""
            SerieAlbSalidaPProd = ""
            SerieAlbEntradaProd = ""
            PermitirLotes = False
            MismaNumeracion = False
            DigitosNFactura = 4
        End If

        ' Runs after both branches, so the pattern always reflects the final digit count. For
        ' example, 2 digits gives "0" & "." & "00" = "0.00", and 0 or any negative count gives
        ' just "0" because the test is > 0.
        Decimales.DecimCompra = "0" & IIf(Decimales.NumDigitosCompra > 0, "." & "".PadLeft(Decimales.NumDigitosCompra, "0"), "")
        Decimales.DecimVenta = "0" & IIf(Decimales.NumDigitosVenta > 0, "." & "".PadLeft(Decimales.NumDigitosVenta, "0"), "")

        'Cargar datos entrada y salida de stock
        DatosUsuario = New DataTable
        ' Each query gets a new DataTable, so Rows(0) here comes only from this query and not from
        ' a previous fill of the same variable.
        ConsultaSQL("SELECT * FROM ConfiguracionEntradaSalidaStock", DatosUsuario, -1)
        If DatosUsuario.Rows.Count > 0 Then
            fila = DatosUsuario.Rows(0)
            ' Each priority falls back to the same value the empty-table branch assigns. Entries
            ' and exits share the first-level default but have opposite second-level defaults:
            ' MenorCantidad for entries and MayorCantidad for exits.
            ConfigEntradaSalidaStock.PrioridadPrimeraEntrada = ExtraeCampo(fila("PrioridadPrimeraEntrada"), clsAplicacion.TiposPrioridadPrimeraStock.CantidadStock, "dd/MM/yy")
            ConfigEntradaSalidaStock.PrioridadSegundaEntrada = ExtraeCampo(fila("PrioridadSegundaEntrada"), clsAplicacion.TiposPrioridadSegundaStock.MenorCantidad, "dd/MM/yy")
            ConfigEntradaSalidaStock.PrioridadPrimeraSalida = ExtraeCampo(fila("PrioridadPrimeraSalida"), clsAplicacion.TiposPrioridadPrimeraStock.CantidadStock, "dd/MM/yy")
            ConfigEntradaSalidaStock.PrioridadSegundaSalida = ExtraeCampo(fila("PrioridadSegundaSalida"), clsAplicacion.TiposPrioridadSegundaStock.MayorCantidad, "dd/MM/yy")
        Else
            ConfigEntradaSalidaStock.PrioridadPrimeraEntrada = clsAplicacion.TiposPrioridadPrimeraStock.CantidadStock
            ConfigEntradaSalidaStock.PrioridadSegundaEntrada = clsAplicacion.TiposPrioridadSegundaStock.MenorCantidad
            ConfigEntradaSalidaStock.PrioridadPrimeraSalida = clsAplicacion.TiposPrioridadPrimeraStock.CantidadStock
            ConfigEntradaSalidaStock.PrioridadSegundaSalida = clsAplicacion.TiposPrioridadSegundaStock.MayorCantidad
        End If


        'Cargar datos empresa
        DatosUsuario = New DataTable
        ' As with the other tables, only the first company row is used.
        ConsultaSQL("SELECT * FROM DatosEmpresa", DatosUsuario, -1)
        If DatosUsuario.Rows.Count > 0 Then
            RowEmpresa = DatosUsuario.Rows(0)
            DatosEmpresa.Nombre = ExtraeCampo(RowEmpresa("Nombre"), "", "dd/MM/yy")
            DatosEmpresa.Cif = ExtraeCampo(RowEmpresa("Cif"), "", "dd/MM/yy")
            DatosEmpresa.Direccion = ExtraeCampo(RowEmpresa("Direccion"), "", "dd/MM/yy")
            DatosEmpresa.Poblacion = ExtraeCampo(RowEmpresa("Poblacion"), "", "dd/MM/yy")
            DatosEmpresa.CPostal = ExtraeCampo(RowEmpresa("CPostal"), "", "dd/MM/yy")
            DatosEmpresa.Provincia = ExtraeCampo(RowEmpresa("Provincia"), "", "dd/MM/yy")
            DatosEmpresa.Pais = ExtraeCampo(RowEmpresa("Pais"), "", "dd/MM/yy")
            DatosEmpresa.Telefono = ExtraeCampo(RowEmpresa("Telefono"), "", "dd/MM/yy")
            ' The logo is only converted when the column holds data. Otherwise Logo keeps the
            ' structure's default of Nothing, the same value the empty-table branch sets
            ' explicitly.
            If Not IsDBNull(RowEmpresa("logo")) Then DatosEmpresa.Logo = CargarImagenDesdeArray(RowEmpresa("logo"))
            DatosEmpresa.CabeceraDocumentos = ExtraeCampo(RowEmpresa("Texto"), "", "dd/MM/yy")
            DatosEmpresa.PieDocumentos = ExtraeCampo(RowEmpresa("pieFactura"), "", "dd/MM/yy")
            DatosEmpresa.NombreComercialCliente = ExtraeCampo(RowEmpresa("NombreComercialCliente"), False, "dd/MM/yy")

            ' The currency object is built with the argument "0". NDivisa ends up as 0 in both
            ' outcomes, and only the symbol and name depend on whether NDivisa equals
            ' NDivisaModificando.
            Divisa = New clsDivisa("0")
            ' When the two properties match, the symbol and name come from the currency object.
            ' Otherwise the fixed pair "€"/"EURO" is used, the same pair the empty-company branch
            ' assigns.
            If Divisa.NDivisa = Divisa.NDivisaModificando Then
                DatosEmpresa.NDivisa = 0
                DatosEmpresa.SimboloDivisa = Divisa.Simbolo
                DatosEmpresa.NombreDivisa = Divisa.Nombre
            Else
                DatosEmpresa.NDivisa = 0
                DatosEmpresa.SimboloDivisa = "€"
                DatosEmpresa.NombreDivisa = "EURO"
            End If
        Else
            ' With no company row, every text field becomes an empty string rather than Nothing.
            ' Code that concatenates these values for documents therefore never meets a null
            ' string.
            DatosEmpresa.Nombre = ""
            DatosEmpresa.Cif = ""
            DatosEmpresa.Direccion = ""
            DatosEmpresa.Poblacion = ""
            DatosEmpresa.CPostal = ""
            DatosEmpresa.Provincia = ""
            DatosEmpresa.Pais = ""
            DatosEmpresa.Telefono = ""
            DatosEmpresa.Logo = Nothing
            DatosEmpresa.CabeceraDocumentos = ""
            DatosEmpresa.PieDocumentos = ""
            DatosEmpresa.NombreComercialCliente = False
            DatosEmpresa.NDivisa = 0
            DatosEmpresa.SimboloDivisa = "€"
            DatosEmpresa.NombreDivisa = "EURO"
        End If
    End Sub
End Class
