' Lets the user pick one or several records from one of many lookup lists, which the caller
' chooses through TipoBuscador before showing the dialog. On load the form sets its labels and
' optional filters, shows a record count from CalculaTotal and fills the country combo. Each edit
' of a filter box or combo restarts a one-shot timer whose tick runs RedibujaTabla, which builds
' that list's query, binds the result to the grid and sizes its columns. Accepting copies the
' chosen row's columns into Codigo, Referencia and Nombre, or in multi-select mode into
' dtSeleccion or Operarios, and closes with DialogResult.OK. Column order in each query is a
' contract with btnAceptar_Click, which reads values by position.
Imports System.Data.SqlClient
Imports System.Math

''' <summary>
''' The public fields are the dialog's whole interface in both directions. Before showing it, the
''' caller sets TipoBuscador and, for scoped lists, NFamilia, NSubfamilia, NPais or NProvincia.
''' After it closes, the caller reads Codigo, Referencia, Nombre, dtSeleccion or Operarios.
''' </summary>
Public Class dlgBuscador
    ''' <summary>
    ''' Values are explicit and not contiguous: 16 to 18, 21, 22, 24 and 43 have no member. Every
    ''' Select Case in this class matches on the value, so renumbering a member changes which branch
    ''' it reaches.
    ''' </summary>
    Public Enum Buscadores
        Clientes = 1
        Proveedores = 2
        Familias = 3
        Subfamilias = 4
        Grupos = 5
        Marcas = 6
        TiposIva = 7
        FormasPago = 8
        TiposClientes = 9
        Operarios = 10
        GruposOperarios = 11
        AlbaranesVenta = 12
        Presupuestos = 13
        PedidosCompra = 14
        FacturasVenta = 15
        TiposGastos = 19
        EntidadesBancarias = 20
        Dibujos = 23
        PedidosVenta = 25
        TiposRetencion = 26
        AlbaranesCompra = 27
        FacturasCompra = 28
        ColoresMateriasPrimas = 29
        MateriasPrimas = 30
        Temporadas = 31
        GruposTallas = 32
        GruposColores = 33
        Tarifas = 34
        Representantes = 35
        Transportistas = 36
        TCodes = 37
        AlbaranesEntradaMaterial = 38
        Almacenes = 39
        Provincias = 40
        Paises = 41
        Poblaciones = 42
        Calidades = 44
        Ordenes = 45
        Inventarios = 46
        UnidadesMedida = 47
        Divisas = 48
        Categorias = 49
        Navieras = 50
        Transitarios = 51
        Embarques = 52
        TiposBultos = 53
        MotivosDevolucion = 54
        GruposDeTarifas = 55
        ListadosDiseñados = 56
        ObjetivosVentasRepresentantes = 57
        InventariosMateriasPrimas = 58
        NaturalezasTransaccionesIntrastat = 59
        ModosTransporteIntrastat = 60
        PuertosIntrastat = 61
        IncotermsIntrastat = 62
        RegimenesEstadisticosIntrastat = 63
        Tareas = 64
        LotesArticulos = 65
        LotesMateriasPrimas = 66
        Tasas = 67
        PlantillasFichasTecnicas = 68
        PlantillasProduccion = 69
        ModelosEtiquetas = 70
        TiposOperacion = 71
        DiseñosImpresiones = 72
        DiseñosEtiquetas = 73
        ' The names the designed listings' filters use for the same searches.
        bProvincias = Provincias
        bPaises = Paises
        ''' <summary>
        ''' Each alias has the same value as its target, so a TipoBuscador of bLocalidades cannot be
        ''' told apart from Poblaciones. It runs those branches, including the NPais and NProvincia
        ''' scoping of the list.
        ''' </summary>
        bLocalidades = Poblaciones
    End Enum

    ''' <summary>
    ''' Load and Cancel clear this field, so an empty value after the dialog closes means nothing
    ''' was accepted. For the referencia-style lists it holds the internal number from column 0, not
    ''' the reference the user sees.
    ''' </summary>
    Public Codigo As String
    ''' <summary>
    ''' Filled only when a single row is accepted from a referencia-style list whose grid has more
    ''' than two columns. Every other path leaves whatever value it held before.
    ''' </summary>
    Public Referencia As String
    ''' <summary>
    ''' Taken from column 1 for ordinary lists and from column 2 for referencia-style ones. It
    ''' therefore carries whatever the query puts in that position, which is not always a name
    ''' column.
    ''' </summary>
    Public Nombre As String
    ''' <summary>
    ''' Chooses the count, the query, the captions and how the result is mapped back. Load reads it
    ''' once to configure the form, so it must be set before the dialog is shown.
    ''' </summary>
    Public TipoBuscador As Buscadores
    ''' <summary>
    ''' Parent family code. It scopes the Subfamilias count and list and, together with NSubfamilia,
    ''' the Grupos list. It goes into the SQL as a quoted literal with its single quotes doubled.
    ''' </summary>
    Public NFamilia As String
    ''' <summary>
    ''' Parent subfamily code, used by the Grupos list. When CategoriaComoNivel3 is on, it also
    ''' scopes the Categorias count and list.
    ''' </summary>
    Public NSubfamilia As String
    Public Cargar As Boolean = True
    ''' <summary>
    ''' Load copies this to the grid's MultiSelect. On accept it switches the result from the
    ''' single-value fields to dtSeleccion or Operarios.
    ''' </summary>
    Public SeleccionMultiple As Boolean
    ''' <summary>
    ''' Receives one row per selected grid row in multi-select mode. Rows are only appended; nothing
    ''' in this class clears the table, so earlier additions stay for the life of the dialog
    ''' instance.
    ''' </summary>
    Public dtSeleccion As New dsAplicacion.ElementosDataTable
    ''' <summary>
    ''' Only for TipoBuscador Operarios in multi-select mode: resized to the number of selected rows
    ''' and filled with their column-0 codes.
    ''' </summary>
    Public Operarios() As String
    ''' <summary>
    ''' Shows or hides the NIF label and box on load. While hidden the box cannot be edited, so its
    ''' LIKE '%%' condition in the Clientes and Proveedores queries keeps matching any non-null
    ''' value.
    ''' </summary>
    Public mostrarNif As Boolean
    ''' <summary>
    ''' Country code that scopes the Provincias and Poblaciones lists. It is separate from the
    ''' country combo, which only filters the Clientes list.
    ''' </summary>
    Public NPais As String
    ''' <summary>
    ''' Province code that scopes the Poblaciones list together with NPais.
    ''' </summary>
    Public NProvincia As String
    Public NPoblacion As String

    ''' <summary>
    ''' Binds the country combo to every country plus a leading '&lt;NINGUNO&gt;' row whose code is
    ''' '0'. The constant Tabla column (1 for the placeholder, 2 for real rows) is sorted first, so
    ''' the placeholder sits at index 0 whatever names the countries have. RedibujaTabla relies on
    ''' this: only a SelectedIndex above 0 counts as a real filter.
    ''' </summary>
    Private Sub CargarComboPaises()
        Dim DtPaises As New DataTable

        ConsultaSQL("SELECT  '<NINGUNO>' AS Nombre,'0' as Codigo, 1 AS Tabla UNION ALL " & _
                    "SELECT Nombre, Codigo, 2 as Tabla " & _
                    "FROM Paises " & _
                    "ORDER BY Tabla,Nombre", DtPaises, -1)
        ' ValueMember and DisplayMember are set before DataSource, so the binding uses the right
        ' columns from the start. Index 0 leaves the client list unfiltered by country.
        cbPais.ValueMember = "Codigo"
        cbPais.DisplayMember = "Nombre"
        cbPais.DataSource = DtPaises
        cbPais.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Configures the form from TipoBuscador: PDA layout, captions, the inactive-records checkbox,
    ''' the commercial-name and location filters for clients, and the NIF filter. It never calls
    ''' RedibujaTabla itself. The first grid fill comes from the timer, which the combo selection
    ''' handlers start when CargarComboPaises binds and selects the country list.
    ''' </summary>
    Private Sub dlgBuscador_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' PDA mode is checked twice: here for font, size and button captions, and again after the
        ' checkbox is configured. The later block can then override the checkbox visibility chosen
        ' by the Select Case.
        If ModoAplicacion = ModosAplicacion.PDA Then
            Me.Font = New Font("Tahoma", 7)
            Me.Size = New System.Drawing.Size(240, 300)
            btnAceptar.Text = "(S) " & btnAceptar.Text
            btnCancelar.Text = "(E) " & btnCancelar.Text

        End If
        ' Cleared so that a dialog closed without accepting (title-bar close, Escape or F22)
        ' returns an empty code, even when the caller reuses the instance.
        Codigo = ""
        ' Binding the country combo also loads the provinces and starts the search timer through
        ' the combo's selection handlers. This call must therefore stay in Load even for lists
        ' that hide the location filter.
        CargarComboPaises()
        ' The total is computed here with the checkbox in its current state, and again only when
        ' that checkbox changes. Typing in the filter boxes never updates it.
        CalculaTotal()
        ' The grid allows several selected rows only when btnAceptar_Click will read all of them.
        Tabla.MultiSelect = SeleccionMultiple
        ' These lists show an internal number in column 0 and a user-facing Referencia in column
        ' 1, and their queries match txtCodigo against Referencia. The code caption is changed to
        ' match.
        Select Case TipoBuscador
            Case Buscadores.Familias, Buscadores.Subfamilias, Buscadores.Marcas, Buscadores.MateriasPrimas, _
                 Buscadores.Temporadas, Buscadores.Tarifas, Buscadores.Calidades, Buscadores.Categorias, _
                 Buscadores.Navieras, Buscadores.Transitarios, Buscadores.TiposBultos, Buscadores.MotivosDevolucion, _
                 Buscadores.ListadosDiseñados
                lbLabelCodigo.Text = "Referencia:"
            ' Sales documents match txtNombre against the customer name: the joined
            ' Clientes.Nombre, or Presupuestos.Cliente directly. The purchase documents below do
            ' the same with the supplier name.
            Case Buscadores.AlbaranesVenta, Buscadores.Presupuestos, Buscadores.FacturasVenta, Buscadores.PedidosVenta
                lbLabelNombre.Text = "Cliente:"
            Case Buscadores.PedidosCompra, Buscadores.AlbaranesCompra, Buscadores.FacturasCompra
                lbLabelNombre.Text = "Proveedor:"
        End Select
        ' Only Tarifas and Clientes have an inactive-record rule in both CalculaTotal and
        ' RedibujaTabla, so only they show the checkbox. For every other list it is hidden and its
        ' state has no effect.
        Select Case TipoBuscador
            Case Buscadores.Tarifas
                ckDesactivados.Visible = True
                ckDesactivados.Text = "Mostrar Tarifas Desactivadas"
            Case Buscadores.Clientes
                ckDesactivados.Visible = True
                ckDesactivados.Text = "Mostrar Clientes dados de Baja"
            Case Else
                ckDesactivados.Visible = False
        End Select
        ' On a PDA the checkbox is hidden even for Clientes and Tarifas, and its current state
        ' stays in force. The Datos panel is taller for clients because they also show the
        ' commercial-name filter.
        If ModoAplicacion = ModosAplicacion.PDA Then
            ckDesactivados.Visible = False
            If TipoBuscador = Buscadores.Clientes Then
                Datos.Height = 120
            Else
                Datos.Height = 90
            End If
        End If
        ' Only the Clientes query uses txtNomCom and the country and province filters, so every
        ' other list hides those controls. For Clientes, TLPUbicacion keeps its designed
        ' visibility.
        Select Case TipoBuscador
            Case Buscadores.Clientes
                Label1.Visible = True
                txtNomCom.Visible = True
            Case Else
                Label1.Visible = False
                txtNomCom.Visible = False
                TLPUbicacion.Visible = False
        End Select
        ' NIF filtering is opt-in by the caller. Hiding the box keeps it from being edited, so its
        ' condition keeps matching every non-null NIF.
        If mostrarNif = True Then
            lbLabelNif.Visible = True
            txtNif.Visible = True
        Else
            lbLabelNif.Visible = False
            txtNif.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Writes the size of the chosen list to lbRegistros. Each case runs a COUNT with no GROUP BY,
    ''' which returns exactly one row, so Rows(0) exists and holds 0 for an empty table. Text
    ''' filters are ignored, so the figure is the table total, not the grid's row count. Only
    ''' Subfamilias, Categorias under CategoriaComoNivel3, and the two checkbox cases are scoped.
    ''' Tasas, ModelosEtiquetas, TiposOperacion and the two Diseños lists have no case here and
    ''' leave lbRegistros unchanged.
    ''' </summary>
    Private Sub CalculaTotal()
        Dim Dt As New DataTable
        Select Case TipoBuscador
            Case Buscadores.Clientes
                ' With the checkbox off, only rows with FechaBaja IS NULL are counted, the same
                ' rule the list applies. Example: 120 clients, 5 of them with a FechaBaja, gives a
                ' count of 115 and the "dados de alta" wording; once checked, it counts all 120.
                ConsultaSQL("SELECT Count(NCliente) As Total from Clientes " & IIf(ckDesactivados.Checked, "", "WHERE FechaBaja IS NULL"), Dt, -1)
                If ckDesactivados.Checked Then
                    lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " clientes"
                Else
                    lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " clientes dados de alta"
                End If
            Case Buscadores.Proveedores
                ConsultaSQL("SELECT Count(NProveedor) AS Total  FROM Proveedores", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " proveedores dados de alta"
            Case Buscadores.Familias
                ConsultaSQL("SELECT Count(NFamilia) As Total FROM Familias ", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " familias dadas de alta"
            Case Buscadores.Subfamilias
                ' The family code is embedded as a quoted literal with its single quotes doubled,
                ' so a code O'B becomes 'O''B' in the SQL.
                ConsultaSQL("SELECT Count(NSubfamilia) AS Total FROM SubFamilias WHERE NFamilia='" & Replace(NFamilia, "'", "''") & "'", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " subfamilias dadas de alta"
            Case Buscadores.Grupos
                ConsultaSQL("SELECT Count(NGrupo) AS Total  FROM Grupos", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " grupos dados de alta"
            Case Buscadores.Marcas
                ConsultaSQL("SELECT Count(NMarca) As Total  FROM Marcas", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " marcas dadas de alta"
            Case Buscadores.TiposIva
                ConsultaSQL("SELECT Count(NIVA) As Total FROM TiposIVA ", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " tipos de iva dados de alta"
            Case Buscadores.FormasPago
                ConsultaSQL("SELECT Count(CPago) as Total  FROM FormasPago ", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " formas de pago dadas de alta"
            Case Buscadores.TiposClientes
                ConsultaSQL("SELECT Count(Codigo) as Total  FROM TiposClientes ", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " tipos de clientes dados de alta"
            Case Buscadores.Operarios
                ' Operarios and GruposOperarios go through ConsultaSQLPrincipal, which takes no
                ' third argument, both here and in RedibujaTabla. A change to either list should
                ' keep both call sites on the same helper.
                ConsultaSQLPrincipal("SELECT Count(NOperario) as Total  FROM Operarios ", Dt)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " operarios dados de alta"
            Case Buscadores.GruposOperarios
                ConsultaSQLPrincipal("SELECT Count(Codigo) as Total  FROM GruposOperarios ", Dt)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " grupos de operarios dados de alta"
            Case Buscadores.AlbaranesVenta
                ConsultaSQL("SELECT Count(NAlbaran) as Total  FROM Albaranes ", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " albaranes dados de alta"
            Case Buscadores.Presupuestos
                ConsultaSQL("SELECT Count(NPresupuesto) as Total  FROM Presupuestos", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " presupuestos dados de alta"
            Case Buscadores.PedidosCompra
                ConsultaSQL("SELECT Count(PedidosEntrada.NPedido) as Total FROM PedidosEntrada ", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0)("Total"), "", "dd/MM/yy") & " pedidos de proveedor dados de alta"
            Case Buscadores.FacturasVenta
                ConsultaSQL("SELECT Count(Facturas.NFactura) as Total FROM Facturas", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " facturas dadas de alta"
            Case Buscadores.TiposGastos
                ConsultaSQL("SELECT Count(Codigo) AS Total  FROM TiposGastos", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " tipos de gastos dados de alta"
            Case Buscadores.EntidadesBancarias
                ConsultaSQL("SELECT Count(Codigo) AS Total  FROM Entidades", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " entidades dadas de alta"
            Case Buscadores.Dibujos
                ConsultaSQL("SELECT Count(Codigo) AS Total FROM Dibujos ", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " dibujos dados de alta"
            Case Buscadores.PedidosVenta
                ConsultaSQL("SELECT Count(NPedido) AS Total FROM Pedidos ", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " pedidos dados de alta"
            Case Buscadores.TiposRetencion
                ConsultaSQL("SELECT Count(NRetencion) AS Total FROM TiposRetencion", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " tipos de retención dados de alta"
            Case Buscadores.AlbaranesCompra
                ConsultaSQL("SELECT Count(NAlbaran) AS Total FROM AlbaranesEntrada ", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " albaranes de entrada dados de alta"
            Case Buscadores.FacturasCompra
                ConsultaSQL("SELECT Count(NFactura) AS Total FROM FacturasEntrada", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " facturas de entrada dadas de alta"
            Case Buscadores.ColoresMateriasPrimas
                ConsultaSQL("SELECT Count(NColorMP) AS Total  FROM ColoresMP ", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " colores de materias primas dados de alta"
            Case Buscadores.MateriasPrimas
                ConsultaSQL("SELECT Count(NMateriaPrima) AS Total  FROM MateriasPrimas", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " materias primas dadas de alta"
            Case Buscadores.Temporadas
                ConsultaSQL("SELECT Count(NTemporada) AS Total FROM Temporadas", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " temporadas dadas de alta"
            Case Buscadores.GruposTallas
                ConsultaSQL("SELECT Count(NGrupoTallas)  AS Total FROM GruposTallas ", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " grupos de tallas dados de alta"
            Case Buscadores.GruposColores
                ConsultaSQL("SELECT Count(NGrupoColores) AS Total   FROM GruposColores ", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " grupos de colores dados de alta"
            Case Buscadores.Tarifas
                ' ISNULL(Desactivada,'0')='0' treats a tarifa as active when the flag is missing
                ' as well as when it is '0'. The list applies the same expression, so count and
                ' rows agree on what is active.
                ConsultaSQL("SELECT Count(NTarifa) AS Total FROM Tarifas " & IIf(ckDesactivados.Checked, "", "WHERE ISNULL(Desactivada,'0')='0'"), Dt, -1)
                If ckDesactivados.Checked Then
                    lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " tarifas"
                Else
                    lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " tarifas dadas de alta"
                End If
            Case Buscadores.Representantes
                ConsultaSQL("SELECT Count(NRepresentante) AS Total FROM Representantes", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " representantes dados de alta"
            Case Buscadores.Transportistas
                ConsultaSQL("SELECT Count(NTransportista) AS Total FROM Transportistas", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " transportistas dados de alta"
            Case Buscadores.TCodes
                ConsultaSQL("SELECT Count(TCode) AS Total FROM TCodes", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " T-Codes dados de alta"
            Case Buscadores.AlbaranesEntradaMaterial
                ConsultaSQL("SELECT Count(NAlbaran) AS Total FROM AlbaranesMaterial ", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " albaranes de material dados de alta"
            Case Buscadores.Almacenes
                ConsultaSQL("SELECT Count(NAlmacen) AS Total FROM Almacenes", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " almacenes dados de alta"
            Case Buscadores.Provincias
                ConsultaSQL("SELECT Count(Codigo) As Total FROM Provincias", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " provincias dadas de alta"
            Case Buscadores.Paises
                ConsultaSQL("SELECT Count(Codigo) As Total FROM Paises", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " paises dados de alta"
            Case Buscadores.Poblaciones
                ConsultaSQL("SELECT Count(Codigo) As Total FROM Poblaciones", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " poblaciones dados de alta"
            Case Buscadores.Calidades
                ConsultaSQL("SELECT Count(NCalidad) AS Total FROM Calidades", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " calidades dadas de alta"
            Case Buscadores.Ordenes
                ConsultaSQL("SELECT Count(NOrden) AS Total FROM Ordenes", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " ordenes dadas de alta"
            Case Buscadores.Inventarios
                ConsultaSQL("SELECT Count(NiNVENTARIO) AS Total FROM INVENTARIOS", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " inventarios"
            Case Buscadores.InventariosMateriasPrimas
                ConsultaSQL("SELECT Count(NiNVENTARIO) AS Total FROM INVENTARIOSMateriasPrimas", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " inventarios"
            Case Buscadores.UnidadesMedida
                ConsultaSQL("SELECT Count(NMedida) AS Total FROM UnidadesMedida", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " unidades de medida"
            Case Buscadores.Divisas
                ConsultaSQL("SELECT Count(NDivisa) AS Total FROM Divisas", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " divisas"
            Case Buscadores.Categorias
                ' When CategoriaComoNivel3 is set, both the count and the list are limited to the
                ' caller's NSubfamilia. Otherwise every category is counted.
                If CategoriaComoNivel3 Then
                    ConsultaSQL("SELECT Count(NCategoria) AS Total FROM Categorias Where NSubfamilia='" & Replace(NSubfamilia, "'", "''") & "'", Dt, -1)
                    lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " categorias dadas de alta"
                Else
                    ConsultaSQL("SELECT Count(NCategoria) AS Total FROM Categorias", Dt, -1)
                    lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " categorias dadas de alta"
                End If
            Case Buscadores.Navieras
                ConsultaSQL("SELECT Count(NNaviera) AS Total FROM Navieras", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " navieras dadas de alta"
            Case Buscadores.Transitarios
                ConsultaSQL("SELECT Count(NTransitario) AS Total FROM Transitarios", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " transitarios dados de alta"
            Case Buscadores.Embarques
                ConsultaSQL("SELECT Count(NEmbarque) AS Total FROM Embarques", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " embarques dados de alta"
            Case Buscadores.TiposBultos
                ConsultaSQL("SELECT Count(NTipoBulto) AS Total FROM TiposBultosSalidas", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " tipos de bultos dados de alta"
            Case Buscadores.MotivosDevolucion
                ConsultaSQL("SELECT Count(NMotivo) AS Total FROM MotivosDevolucion", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " motivos de devolución dados de alta"
            Case Buscadores.GruposDeTarifas
                ConsultaSQL("SELECT Count(NGrupo) AS Total FROM GruposTarifas", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " grupos de tarifas dadas de alta"
            Case Buscadores.ListadosDiseñados
                ConsultaSQL("SELECT Count(NListado) AS Total FROM ListadosDiseñados", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " listados diseñados dados de alta"
            Case Buscadores.ObjetivosVentasRepresentantes
                ConsultaSQL("SELECT Count(NObjetivo) AS Total FROM ObjetivosVentasRepresentantes", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " objetivos de ventas dados de alta"
            Case Buscadores.NaturalezasTransaccionesIntrastat
                ConsultaSQL("SELECT Count(NNaturalezaTransaccion) AS Total FROM NaturalezasTransaccionesIntrastat", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " naturalezas de transacciones dadas de alta"
            Case Buscadores.ModosTransporteIntrastat
                ConsultaSQL("SELECT Count(NModoTransporte) AS Total FROM ModosTransporteIntrastat", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " modos de transporte dados de alta"
            Case Buscadores.PuertosIntrastat
                ConsultaSQL("SELECT Count(NPuerto) AS Total FROM PuertosIntrastat", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " puertos/aeropuertos dados de alta"
            Case Buscadores.IncotermsIntrastat
                ConsultaSQL("SELECT Count(NIncoterm) AS Total FROM IncotermsIntrastat", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " códigos incoterm dados de alta"
            Case Buscadores.RegimenesEstadisticosIntrastat
                ConsultaSQL("SELECT Count(NRegimen) AS Total FROM RegimenesEstadisticosIntrastat", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " regímenes estadísticos dados de alta"
            Case Buscadores.Tareas
                ConsultaSQL("SELECT Count(NTarea) AS Total FROM Tareas", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " tareas dadas de alta"
            Case Buscadores.LotesArticulos
                ' Lots have no table of their own here. They are the distinct NLote values found
                ' in the movements table, counted with COUNT(DISTINCT), which skips NULLs.
                ConsultaSQL("SELECT Count(DISTINCT NLote) AS Total FROM MovimientosArticulos", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " lotes dados de alta"
            Case Buscadores.LotesMateriasPrimas
                ConsultaSQL("SELECT Count(DISTINCT NLote) AS Total FROM MovimientosMateriasPrimas", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " lotes dados de alta"
            Case Buscadores.PlantillasFichasTecnicas
                ' Templates are counted as distinct Codigo values, since one Codigo may appear on
                ' several rows of GruposCaracteristicas.
                ConsultaSQL("SELECT Count(DISTINCT Codigo) AS Total FROM GruposCaracteristicas", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " plantillas dadas de alta"
            Case Buscadores.PlantillasProduccion
                ConsultaSQL("SELECT Count(DISTINCT Codigo) AS Total FROM GruposProduccion", Dt, -1)
                lbRegistros.Text = "Hay " & ExtraeCampo(Dt.Rows(0).Item("Total"), "", "dd/MM/yy") & " plantillas dadas de alta"
        End Select
    End Sub
    ''' <summary>
    ''' Rebuilds the grid for the current filters. Each case builds a SELECT whose WHERE turns the
    ''' trimmed boxes into LIKE '%text%' patterns, binds the result to Tabla and sets widths by
    ''' column index. An empty box gives '%%', which matches every non-null value, so with all boxes
    ''' empty the whole scoped list appears. Column order matters twice: widths are set by index,
    ''' and btnAceptar_Click reads Codigo, Referencia and Nombre by index. Adding or reordering
    ''' SELECT columns means updating both. Lists with no case here keep the grid as it was.
    ''' </summary>
    Private Sub RedibujaTabla()
        Dim Dt As New DataTable
        Dim Filtroporvincia, FiltroPais As String
        ' Index 0 is the '<NINGUNO>' placeholder, so only a real choice adds a condition. Both
        ' fragments are built for every list, but only the Clientes query appends them.
        If cbProvincia.SelectedIndex > 0 Then
            Filtroporvincia = " AND Clientes.NProvincia='" & Replace(ExtraeCampo(cbProvincia.SelectedValue, "", "dd/MM/yy"), "'", "''") & "'"
        Else
            Filtroporvincia = ""
        End If
        If cbPais.SelectedIndex > 0 Then
            FiltroPais = " AND Clientes.NPais='" & Replace(ExtraeCampo(cbPais.SelectedValue, "", "dd/MM/yy"), "'", "''") & "'"
        Else
            FiltroPais = ""
        End If

        Select Case TipoBuscador

            ' The COLLATE SQL_Latin1_General_CP850_CI_AI clause, also used for suppliers and sales
            ' targets, makes each LIKE case- and accent-insensitive, so typing 'jose' finds
            ' 'JOSÉ'. The LEFT OUTER JOIN keeps clients with no matching population; their
            ' Población comes back null. NombreComercial is wrapped in ISNULL so clients without
            ' one still pass an empty commercial-name filter.
            Case Buscadores.Clientes
                ConsultaSQL("SELECT NCliente as Código, Clientes.Nombre AS Nombre, NombreComercial as [Nombre Comercial], " & _
                            "Direccion as Dirección , Poblaciones.Nombre AS Población ,Nif as [CIF/NIF] " & _
                            "FROM Clientes  LEFT OUTER JOIN  Poblaciones ON Clientes.NPais = Poblaciones.NPais AND Clientes.NProvincia = " & _
                            "Poblaciones.NProvincia AND Clientes.NPoblacion = Poblaciones.Codigo " & _
                            "WHERE Clientes.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND ISNULL(Clientes.NombreComercial,'') COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtNomCom.Text), "'", "''") & _
                            "%' AND NCliente COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' AND Clientes.Nif COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtNif.Text), "'", "''") & _
                            "%' " & IIf(ckDesactivados.Checked, "", " AND FechaBaja IS NULL") & FiltroPais & Filtroporvincia & "  ORDER BY NCliente", Dt, -1)

                ' The six widths follow the six selected columns. The FechaBaja, country and
                ' province conditions filter rows but add no columns.
                Tabla.DataSource = Dt
                'SETS COLUMN SIZE:
                Tabla.Columns(0).Width = 60
                Tabla.Columns(1).Width = 180
                Tabla.Columns(2).Width = 150
                Tabla.Columns(3).Width = 120
                Tabla.Columns(4).Width = 80
                Tabla.Columns(5).Width = 90
            Case Buscadores.Proveedores
                ' Suppliers are matched on name, code and CIF, the last one driven by txtNif, so
                ' the NIF box works for suppliers when mostrarNif is set. This list has no
                ' inactive-record filter.
                ConsultaSQL("SELECT NProveedor as Código, Nombre, Direccion as Dirección, Poblacion AS Población,CIF as [CIF/NIF] " & _
                            " FROM Proveedores WHERE Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NProveedor COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' AND Proveedores.CIF COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtNif.Text), "'", "''") & _
                            "%'  ORDER BY NProveedor", Dt, -1)

                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 60
                Tabla.Columns(1).Width = 200
                Tabla.Columns(2).Width = 160
                Tabla.Columns(3).Width = 150
                Tabla.Columns(4).Width = 90
            Case Buscadores.Familias
                ' Column 0 holds the internal NFamilia and is only 5 pixels wide: out of sight,
                ' but btnAceptar_Click can still return it as Codigo. The visible key and the code
                ' filter use Referencia, as in the other referencia-style lists below.
                ConsultaSQL("SELECT NFamilia as Código,Referencia, Nombre  " & _
                            "FROM Familias WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Referencia LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Referencia", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 5
                Tabla.Columns(1).Width = 100
                Tabla.Columns(2).Width = 560
            Case Buscadores.Subfamilias
                ' Only subfamilies of the family in NFamilia are listed, the same scope
                ' CalculaTotal uses for its count.
                ConsultaSQL("SELECT NSubfamilia as Código, Referencia, Nombre  " & _
                            "FROM SubFamilias WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Referencia LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' AND NFamilia='" & Replace(NFamilia, "'", "''") & "' ORDER BY Referencia", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 5
                Tabla.Columns(1).Width = 100
                Tabla.Columns(2).Width = 560
            ' Groups are scoped by both NFamilia and NSubfamilia, while CalculaTotal counts every
            ' group, so the total in the label can exceed the rows shown.
            Case Buscadores.Grupos
                ConsultaSQL("SELECT NGrupo as Código,  Nombre  " & _
                            "FROM Grupos WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NGrupo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' AND NFamilia='" & Replace(NFamilia, "'", "''") & "' AND NSubfamilia='" & Replace(NSubfamilia, "'", "''") & "' ORDER BY NGrupo", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.Marcas
                ' Marcas and Calidades keep their text in columns named Marca and Calidad. These
                ' are aliased to Nombre and placed at column 2, where btnAceptar_Click reads the
                ' name for referencia-style lists.
                ConsultaSQL("SELECT NMarca as Código, Referencia,  Marca AS Nombre  " & _
                            "FROM Marcas WHERE Marca LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Referencia LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Referencia", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 5
                Tabla.Columns(1).Width = 100
                Tabla.Columns(2).Width = 560
            Case Buscadores.TiposIva
                ConsultaSQL("SELECT NIVA as Código,  Nombre  " & _
                            "FROM TiposIVA WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NIVA LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NIVA", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.FormasPago
                ' Payment forms keep their text in Descripcion, which is aliased as Nombre and is
                ' what the name box filters.
                ConsultaSQL("SELECT CPago as Código, Descripcion as Nombre  " & _
                            "FROM FormasPago WHERE Descripcion LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND CPago LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY CPago", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.TiposClientes
                ConsultaSQL("SELECT Codigo as Código,  Nombre  " & _
                            "FROM TiposClientes WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Codigo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Codigo", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            ' Uses ConsultaSQLPrincipal without the -1 argument the other cases pass, the same
            ' helper CalculaTotal uses for operators.
            Case Buscadores.Operarios
                ConsultaSQLPrincipal("SELECT NOperario as Código, Nombre  " & _
                            "FROM Operarios WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NOperario LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NOperario", Dt)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.GruposOperarios
                ConsultaSQLPrincipal("SELECT Codigo as Código,  Nombre  " & _
                            "FROM GruposOperarios WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Codigo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Codigo", Dt)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            ' Sales documents INNER JOIN Clientes, so a document whose NCliente has no client row
            ' is not listed. The name box filters the client's name, and the date sits in column
            ' 1.
            Case Buscadores.AlbaranesVenta
                ConsultaSQL("SELECT NAlbaran AS Código, Fecha, Clientes.Nombre as Cliente " & _
                            " FROM Albaranes INNER JOIN Clientes ON Albaranes.NCliente=Clientes.NCliente WHERE Clientes.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NAlbaran LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NAlbaran", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 90
                Tabla.Columns(1).Width = 100
                Tabla.Columns(2).Width = 470
            ' Budgets store the customer as text in their own Cliente column, so no join is needed
            ' and the name filter applies to that stored text.
            Case Buscadores.Presupuestos
                ConsultaSQL("SELECT NPresupuesto as Código, Fecha, Cliente  " & _
                            "FROM Presupuestos WHERE Cliente LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NPresupuesto LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NPresupuesto", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 90
                Tabla.Columns(1).Width = 100
                Tabla.Columns(2).Width = 470
            ' Purchase orders take their date from FechaPedido, aliased as Fecha, so the
            ' three-column layout matches the sales documents. The INNER JOIN drops orders whose
            ' supplier row is missing.
            Case Buscadores.PedidosCompra
                ConsultaSQL("SELECT PedidosEntrada.NPedido as Código, FechaPedido AS Fecha, Proveedores.Nombre as Proveedor" & _
                            " FROM PedidosEntrada INNER JOIN Proveedores ON PedidosEntrada.NProveedor = Proveedores.NProveedor WHERE Proveedores.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND PedidosEntrada.NPedido LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY PedidosEntrada.NPedido", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 90
                Tabla.Columns(1).Width = 100
                Tabla.Columns(2).Width = 470
            Case Buscadores.FacturasVenta
                ConsultaSQL("SELECT Facturas.NFactura as Código, Fecha, Clientes.Nombre as Cliente " & _
                            "FROM Facturas INNER JOIN Clientes ON Facturas.NCliente = Clientes.NCliente WHERE Clientes.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Facturas.NFactura LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Facturas.NFactura", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 90
                Tabla.Columns(1).Width = 100
                Tabla.Columns(2).Width = 470
            Case Buscadores.TiposGastos
                ConsultaSQL("SELECT Codigo as Código,  Nombre  " & _
                            "FROM TiposGastos WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Codigo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Codigo", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.EntidadesBancarias
                ConsultaSQL("SELECT Codigo as Código,  Nombre  " & _
                            "FROM Entidades WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Codigo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Codigo", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.Dibujos
                ConsultaSQL("SELECT Codigo as Código,  Nombre  " & _
                            "FROM Dibujos WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Codigo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Codigo", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.PedidosVenta
                ConsultaSQL("SELECT Pedidos.NPedido as Código, Fecha, Clientes.Nombre as Cliente" & _
                            " FROM Pedidos INNER JOIN Clientes ON Pedidos.NCliente = Clientes.NCliente WHERE Clientes.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Pedidos.NPedido LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Pedidos.NPedido", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 90
                Tabla.Columns(1).Width = 100
                Tabla.Columns(2).Width = 440
            Case Buscadores.TiposRetencion
                ConsultaSQL("SELECT NRetencion as Código,  Nombre  " & _
                            "FROM TiposRetencion WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NRetencion LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NRetencion", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.AlbaranesCompra
                ' The supplier's own delivery-note number sits in column 1. btnAceptar_Click takes
                ' Nombre from column 1 for this list, so Nombre receives the [Alb. Proveedor]
                ' value.
                ConsultaSQL("SELECT NAlbaran as Código,AlbaranProveedor as [Alb. Proveedor], Fecha, Proveedores.Nombre as Proveedor" & _
                            " FROM AlbaranesEntrada INNER JOIN Proveedores ON AlbaranesEntrada.NProveedor=Proveedores.NProveedor WHERE Proveedores.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NAlbaran LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NAlbaran", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 90
                Tabla.Columns(1).Width = 120
                Tabla.Columns(2).Width = 100
                Tabla.Columns(3).Width = 350
            Case Buscadores.FacturasCompra
                ' Same four-column layout as purchase delivery notes, with the supplier's invoice
                ' number in column 1.
                ConsultaSQL("SELECT FacturasEntrada.NFactura as Código,FacturasEntrada.FacturaProveedor as [Fra. Proveedor], Fecha, Proveedores.Nombre as Proveedor" & _
                            " FROM FacturasEntrada INNER JOIN Proveedores ON FacturasEntrada.NProveedor = Proveedores.NProveedor WHERE Proveedores.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND FacturasEntrada.NFactura LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY FacturasEntrada.NFactura", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 90
                Tabla.Columns(1).Width = 120
                Tabla.Columns(2).Width = 100
                Tabla.Columns(3).Width = 350
            Case Buscadores.ColoresMateriasPrimas
                ConsultaSQL("SELECT NColorMP as Código,  Nombre  " & _
                            "FROM ColoresMP WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NColorMP LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NColorMP", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.MateriasPrimas
                ' The internal number has no Código alias, so column 0 is titled NMateriaPrima. It
                ' is still read by position, and its 5-pixel width keeps it out of sight.
                ConsultaSQL("SELECT NMateriaPrima, Referencia,  Nombre  " & _
                            "FROM MateriasPrimas WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Referencia LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NMAteriaPrima", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 5
                Tabla.Columns(1).Width = 70
                Tabla.Columns(2).Width = 590
            Case Buscadores.Temporadas
                ConsultaSQL("SELECT NTemporada as Código, Referencia,  Nombre  " & _
                            "FROM Temporadas WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Referencia LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Referencia", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 5
                Tabla.Columns(1).Width = 100
                Tabla.Columns(2).Width = 560
            Case Buscadores.GruposTallas
                ConsultaSQL("SELECT NGrupoTallas as Código,  Nombre  " & _
                            "FROM GruposTallas WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NGrupoTallas LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NGrupoTallas", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.GruposColores
                ConsultaSQL("SELECT NGrupoColores as Código,  Nombre  " & _
                            "FROM GruposColores WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NGrupoColores LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NGrupoColores", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.Tarifas
                ' The checkbox condition sits between the LIKE filters and ORDER BY, mirroring the
                ' count. Rows here are ordered by NTarifa, unlike the Referencia order of the
                ' other referencia-style lists.
                ConsultaSQL("SELECT NTarifa as Código, Referencia,  Nombre  " & _
                            "FROM Tarifas WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Referencia LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' " & IIf(ckDesactivados.Checked, "", "AND ISNULL(Desactivada,'0')='0'") & " ORDER BY NTarifa", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 5
                Tabla.Columns(1).Width = 100
                Tabla.Columns(2).Width = 560
            Case Buscadores.Representantes
                ConsultaSQL("SELECT NRepresentante as Código, Nombre  " & _
                            "FROM Representantes WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NRepresentante LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NRepresentante", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.Transportistas
                ConsultaSQL("SELECT NTransportista as Código, Nombre  " & _
                            "FROM Transportistas WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NTransportista LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NTransportista", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.TCodes
                ' T-Codes have a single column, so only the code box filters them. On accept the
                ' grid has one column, so Nombre is left untouched.
                ConsultaSQL("SELECT TCode as Código" & _
                            " FROM TCodes WHERE TCode LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY TCode", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 150
            Case Buscadores.AlbaranesEntradaMaterial
                ' Same layout and join as purchase delivery notes, read from AlbaranesMaterial.
                ConsultaSQL("SELECT NAlbaran as Código,AlbaranProveedor as [Alb. Proveedor], Fecha, Proveedores.Nombre as Proveedor" & _
                            " FROM AlbaranesMaterial INNER JOIN Proveedores ON AlbaranesMaterial.NProveedor=Proveedores.NProveedor WHERE Proveedores.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NAlbaran LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NAlbaran", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 90
                Tabla.Columns(1).Width = 120
                Tabla.Columns(2).Width = 100
                Tabla.Columns(3).Width = 350
            Case Buscadores.Almacenes
                ConsultaSQL("SELECT NAlmacen as Código, Nombre  " & _
                            "FROM Almacenes WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NAlmacen LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NAlmacen", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.Provincias
                ' Provinces are limited to the caller's NPais, not to the country combo, which is
                ' hidden for this list.
                ConsultaSQL("SELECT Codigo as Código,  Nombre  " & _
                            "FROM Provincias WHERE NPais='" & Replace(NPais, "'", "''") & "' AND Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Codigo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Codigo", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.Paises
                ConsultaSQL("SELECT Codigo as Código,  Nombre  " & _
                            "FROM Paises WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Codigo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Codigo", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.Poblaciones
                ' Populations are scoped by both NPais and NProvincia. The postal code sits in
                ' column 1, which is the value btnAceptar_Click hands back in Nombre.
                ConsultaSQL("SELECT Codigo as Código,CPostal as [C.Postal],  Nombre  " & _
                            "FROM Poblaciones WHERE NPais='" & Replace(NPais, "'", "''") & "' AND NProvincia='" & Replace(NProvincia, "'", "''") & "' AND Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Codigo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Codigo", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 70
                Tabla.Columns(2).Width = 520
            Case Buscadores.Calidades
                ConsultaSQL("SELECT NCalidad as Código, Referencia, Calidad AS Nombre  " & _
                            "FROM Calidades WHERE Calidad LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Referencia LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Referencia", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 5
                Tabla.Columns(1).Width = 100
                Tabla.Columns(2).Width = 560
            Case Buscadores.Ordenes
                ' Orders are described by Descripcion. The name box filters it, and it is returned
                ' as Nombre.
                ConsultaSQL("SELECT NOrden as Código, Descripcion  " & _
                            "FROM Ordenes WHERE Descripcion LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NOrden LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NOrden", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.Inventarios
                ' Inventories ignore the name box and filter only by number. The CASE shows
                ' FINALIZADO when Finalizado is 1 and PENDIENTE for anything else, NULL included.
                ConsultaSQL("SELECT NInventario as Código, Fecha as [F. Apertura], FechaRegularizacion as [F. Cierre], " & _
                            "CASE Finalizado WHEN 1 THEN 'FINALIZADO' ELSE 'PENDIENTE' END AS Estado " & _
                            "FROM Inventarios WHERE NInventario LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NInventario", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 110
                Tabla.Columns(2).Width = 110
                Tabla.Columns(3).Width = 120
            Case Buscadores.InventariosMateriasPrimas
                ' Same columns and state mapping as Inventarios, for the raw-materials inventory
                ' table.
                ConsultaSQL("SELECT NInventario as Código, Fecha as [F. Apertura], FechaRegularizacion as [F. Cierre], " & _
                            "CASE Finalizado WHEN 1 THEN 'FINALIZADO' ELSE 'PENDIENTE' END AS Estado " & _
                            "FROM InventariosMateriasPrimas WHERE NInventario LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NInventario", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 110
                Tabla.Columns(2).Width = 110
                Tabla.Columns(3).Width = 120
            Case Buscadores.UnidadesMedida
                ' ORDER BY Defecto DESC puts the default units first, then the rest by code. The
                ' CASE compares Defecto with the string '1', so any other value, or NULL, shows
                ' No.
                ConsultaSQL("SELECT NMedida as Código, Descripcion as Nombre, CASE Defecto WHEN '1' THEN 'Si' ELSE 'No' END as [Por Defecto]  " & _
                            " FROM UnidadesMedida WHERE Descripcion LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NMedida LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Defecto DESC, NMedida", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 500
                Tabla.Columns(2).Width = 90
            Case Buscadores.Divisas
                ' The symbol sits in column 1. Divisas belongs to the referencia-style group of
                ' btnAceptar_Click, so on accept Referencia receives the symbol and Nombre the
                ' name from column 2.
                ConsultaSQL("SELECT NDivisa as Código, Simbolo as Símbolo, Nombre FROM Divisas WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NDivisa LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NDivisa", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 100
                Tabla.Columns(2).Width = 400
            Case Buscadores.Categorias
                ' The two branches differ only in the NSubfamilia condition. Both keep the
                ' 5/100/560 referencia-style layout.
                If CategoriaComoNivel3 Then
                    ConsultaSQL("SELECT NCategoria as Código, Referencia, Nombre  " & _
                                "FROM Categorias WHERE NSubfamilia='" & Replace(NSubfamilia, "'", "''") & "' and " & _
                                "Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                                "%' AND Referencia LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                                "%' ORDER BY Referencia", Dt, -1)
                    Tabla.DataSource = Dt
                    Tabla.Columns(0).Width = 5
                    Tabla.Columns(1).Width = 100
                    Tabla.Columns(2).Width = 560
                Else
                    ConsultaSQL("SELECT NCategoria as Código, Referencia, Nombre  " & _
                                "FROM Categorias WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                                "%' AND Referencia LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                                "%' ORDER BY Referencia", Dt, -1)
                    Tabla.DataSource = Dt
                    Tabla.Columns(0).Width = 5
                    Tabla.Columns(1).Width = 100
                    Tabla.Columns(2).Width = 560
                End If
            Case Buscadores.Navieras
                ConsultaSQL("SELECT NNaviera as Código, Referencia, Nombre  " & _
                            "FROM Navieras WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Referencia LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Referencia", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 5
                Tabla.Columns(1).Width = 100
                Tabla.Columns(2).Width = 560
            Case Buscadores.Transitarios
                ConsultaSQL("SELECT NTransitario as Código, Referencia, Nombre  " & _
                            "FROM Transitarios WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Referencia LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Referencia", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 5
                Tabla.Columns(1).Width = 100
                Tabla.Columns(2).Width = 560
            Case Buscadores.Embarques
                ' Shipments are shown with their shipping company. The name box filters
                ' Navieras.Nombre, and the INNER JOIN drops shipments without a matching company.
                ConsultaSQL("SELECT NEmbarque as Código, FechaEmbarque as [F. Embarque], Navieras.Nombre as Naviera " & _
                            "FROM Embarques INNER JOIN Navieras ON Embarques.NNaviera=Navieras.NNaviera WHERE Navieras.Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NEmbarque LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Embarques.NEmbarque", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 90
                Tabla.Columns(1).Width = 120
                Tabla.Columns(2).Width = 450
            Case Buscadores.TiposBultos
                ConsultaSQL("SELECT NTipoBulto as Código, Referencia, Nombre  " & _
                            "FROM TiposBultosSalidas WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Referencia LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Referencia", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 5
                Tabla.Columns(1).Width = 100
                Tabla.Columns(2).Width = 560
            Case Buscadores.MotivosDevolucion
                ConsultaSQL("SELECT NMotivo as Código, Referencia, Nombre  " & _
                            "FROM MotivosDevolucion WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Referencia LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Referencia", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 5
                Tabla.Columns(1).Width = 100
                Tabla.Columns(2).Width = 560
            Case Buscadores.GruposDeTarifas
                ConsultaSQL("SELECT NGrupo as Código, Referencia, Nombre  " & _
                            "FROM GruposTarifas WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Referencia LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Referencia", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 5
                Tabla.Columns(1).Width = 100
                Tabla.Columns(2).Width = 560
            Case Buscadores.ListadosDiseñados
                ConsultaSQL("SELECT NListado as Código, Referencia, Nombre  " & _
                            "FROM ListadosDiseñados WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Referencia LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Referencia", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 5
                Tabla.Columns(1).Width = 100
                Tabla.Columns(2).Width = 560
            Case Buscadores.ObjetivosVentasRepresentantes
                ' The empty [Vista Por] column is a placeholder filled in after the query.
                ' TipoAgrupacion is fetched only to compute it. The LEFT OUTER JOIN keeps targets
                ' that have no representative.
                ConsultaSQL("SELECT o.NObjetivo as Código , " & _
                            "o.Nombre, '' as [Vista Por], o.Año, " & _
                            "r.Nombre as Representante, " & _
                            "o.TipoAgrupacion " & _
                            " FROM ObjetivosVentasRepresentantes as o LEFT OUTER JOIN Representantes as r ON o.NRepresentante=r.NRepresentante " & _
                            "WHERE o.Nombre COLLATE SQL_Latin1_General_CP850_CI_AI LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND o.NObjetivo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY o.NObjetivo", Dt, -1)
                ' Each row's TipoAgrupacion is read through ExtraeCampo, with 0 as its second
                ' argument, into the TiposAgrupaciones enum. ToString gives the member name shown
                ' in [Vista Por], so the Representantes member shows as 'Representantes' and also
                ' has its Representante cell blanked. These edits change only the in-memory
                ' DataTable before it is bound.
                Dim Reg As clsObjetivosVentasRepresentantes.TiposAgrupaciones
                For Each Fila As DataRow In Dt.Rows
                    Reg = ExtraeCampo(Fila.Item("TipoAgrupacion"), 0, "dd/MM/yy")
                    Fila.Item("Vista Por") = Reg.ToString
                    If Reg = clsObjetivosVentasRepresentantes.TiposAgrupaciones.Representantes Then
                        Fila.Item("Representante") = ""
                    End If
                Next
                ' Only five widths are set. The sixth column, TipoAgrupacion, keeps its default
                ' width.
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 60
                Tabla.Columns(1).Width = 270
                Tabla.Columns(2).Width = 120
                Tabla.Columns(3).Width = 50
                Tabla.Columns(4).Width = 160
            ' The Intrastat lists alias Nombre as Descripción. btnAceptar_Click reads by position,
            ' not by column name, so the text still comes back in Nombre.
            Case Buscadores.NaturalezasTransaccionesIntrastat
                ConsultaSQL("SELECT NNaturalezaTransaccion as Código, Nombre as Descripción  " & _
                            "FROM NaturalezasTransaccionesIntrastat WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NNaturalezaTransaccion LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NNaturalezaTransaccion", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.ModosTransporteIntrastat
                ConsultaSQL("SELECT NModoTransporte as Código, Nombre as Descripción  " & _
                            "FROM ModosTransporteIntrastat WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NModoTransporte LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NModoTransporte", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.PuertosIntrastat
                ConsultaSQL("SELECT NPuerto as Código, Nombre as Descripción  " & _
                            "FROM PuertosIntrastat WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NPuerto LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NPuerto", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.IncotermsIntrastat
                ConsultaSQL("SELECT NIncoterm as Código, Nombre as Descripción  " & _
                            "FROM IncotermsIntrastat WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NIncoterm LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NIncoterm", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.RegimenesEstadisticosIntrastat
                ' Visual Basic concatenates an enum as its number, so the TiposRegimenIntrastat
                ' values enter the SQL as numeric literals. The CASE turns the stored Tipo code
                ' into Expedición or Introducción; a Tipo matching neither gives NULL.
                ConsultaSQL("SELECT NRegimen as Código, Nombre as Descripción, CASE Tipo WHEN '" & TiposRegimenIntrastat.Expedición & "' THEN 'Expedición' WHEN '" & TiposRegimenIntrastat.Introducción & "' THEN 'Introducción' END AS Tipo " & _
                            "FROM RegimenesEstadisticosIntrastat WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NRegimen LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Tipo,NRegimen", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 490
                Tabla.Columns(2).Width = 100
            Case Buscadores.Tareas
                ConsultaSQL("SELECT NTarea as Código, Descripcion  " & _
                            "FROM Tareas WHERE Descripcion LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NTarea LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NTarea", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.LotesArticulos
                ' Lots are the distinct NLote values of the movements table. The name box, not the
                ' code box, filters them, and empty or NULL lots are excluded. The single column
                ' becomes Codigo on accept and leaves Nombre unchanged.
                ConsultaSQL("SELECT DISTINCT NLote FROM MovimientosArticulos WHERE NLote LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND isnull(NLote,'')<>'' ORDER BY NLote", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 660
            Case Buscadores.LotesMateriasPrimas
                ConsultaSQL("SELECT DISTINCT NLote FROM MovimientosMateriasPrimas WHERE NLote LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND isnull(NLote,'')<>'' ORDER BY NLote", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 660
            Case Buscadores.Tasas
                ' Tasas shows three columns with Precio last. It falls in the default branch of
                ' btnAceptar_Click, so only Código and Nombre are returned, and CalculaTotal has
                ' no count for it.
                ConsultaSQL("SELECT NTasa As Código, Nombre,Precio  " & _
                            "FROM Tasas WHERE Nombre LIKE '%" & Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND NTasa LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY NTasa", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 490
                Tabla.Columns(2).Width = 100
            Case Buscadores.PlantillasFichasTecnicas
                ' TipoProducto='1' limits the list to one kind of feature group. The production
                ' templates below have no such condition.
                ConsultaSQL("SELECT Codigo as Código, Nombre  " & _
                            "FROM GruposCaracteristicas WHERE TipoProducto='1' AND Nombre LIKE '%" & _
                            Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Codigo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Codigo", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.PlantillasProduccion
                ConsultaSQL("SELECT Codigo as Código, Nombre  " & _
                            "FROM GruposProduccion WHERE Nombre LIKE '%" & _
                            Replace(Trim(txtNombre.Text), "'", "''") & _
                            "%' AND Codigo LIKE '%" & Replace(Trim(txtCodigo.Text), "'", "''") & _
                            "%' ORDER BY Codigo", Dt, -1)
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.ModelosEtiquetas
                ' The last four lists pass the filter text as SqlParameter values and get the
                ' DataTable back from ConsultaSQLParametros. Their patterns need no quote
                ' doubling, and a quote typed in a box is matched as a plain character.
                Dt = ConsultaSQLParametros("SELECT NModelo AS Código, Nombre FROM ModelosEtiquetas " & _
                                           "WHERE Nombre LIKE @Nombre AND NModelo LIKE @Codigo ORDER BY NModelo", _
                                           New SqlParameter("@Nombre", "%" & Trim(txtNombre.Text) & "%"), New SqlParameter("@Codigo", "%" & Trim(txtCodigo.Text) & "%"))
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.TiposOperacion
                Dt = ConsultaSQLParametros("SELECT NTipoOperacion AS Código, TipoOperacion AS Nombre FROM TiposOperacion " & _
                                           "WHERE TipoOperacion LIKE @Nombre AND NTipoOperacion LIKE @Codigo ORDER BY NTipoOperacion", _
                                           New SqlParameter("@Nombre", "%" & Trim(txtNombre.Text) & "%"), New SqlParameter("@Codigo", "%" & Trim(txtCodigo.Text) & "%"))
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.DiseñosImpresiones
                Dt = ConsultaSQLParametros("SELECT NDiseño AS Código, Nombre FROM DiseñosImpresiones " & _
                                           "WHERE Nombre LIKE @Nombre AND NDiseño LIKE @Codigo ORDER BY NDiseño", _
                                           New SqlParameter("@Nombre", "%" & Trim(txtNombre.Text) & "%"), New SqlParameter("@Codigo", "%" & Trim(txtCodigo.Text) & "%"))
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
            Case Buscadores.DiseñosEtiquetas
                Dt = ConsultaSQLParametros("SELECT NDiseño AS Código, Nombre FROM DiseñosEtiquetas " & _
                                           "WHERE Nombre LIKE @Nombre AND NDiseño LIKE @Codigo ORDER BY NDiseño", _
                                           New SqlParameter("@Nombre", "%" & Trim(txtNombre.Text) & "%"), New SqlParameter("@Codigo", "%" & Trim(txtCodigo.Text) & "%"))
                Tabla.DataSource = Dt
                Tabla.Columns(0).Width = 70
                Tabla.Columns(1).Width = 590
        End Select
    End Sub
    ''' <summary>
    ''' Each filter box passes through FormatoTextBox and then restarts the debounce timer. The
    ''' query runs once after typing pauses, not on every keystroke.
    ''' </summary>
    Private Sub txtNombre_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNombre.TextChanged
        FormatoTextBox(sender, 55)
        InicializaTimer()
    End Sub
    Private Sub txtCodigo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCodigo.TextChanged
        FormatoTextBox(sender, 55)
        InicializaTimer()
    End Sub
    ''' <summary>
    ''' Form-wide shortcuts: F4 and F21 accept when a row is selected, Escape and F22 close, and
    ''' Enter accepts from the grid or otherwise goes to SendEnter. e.Shift = 0 compares the Boolean
    ''' with zero, so the shortcuts act only while Shift is not held.
    ''' </summary>
    Private Sub dlgBuscador_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim Boton As ToolBarButton = Nothing
        If e.Shift = 0 Then

            Select Case e.KeyCode
                Case Keys.F21
                    If Tabla.SelectedRows.Count > 0 Then btnAceptar.PerformClick()
                Case Keys.F22
                    Me.Close()
                Case Keys.F4
                    If Tabla.SelectedRows.Count > 0 Then btnAceptar.PerformClick()
                Case Keys.Escape
                    Me.Close()
                Case Keys.Enter
                    ' Enter counts as accept only when the grid has focus, which is why the Down
                    ' arrow in txtNombre moves focus into the grid first.
                    If Me.ActiveControl.Name = "Tabla" Then
                        If Tabla.SelectedRows.Count > 0 Then btnAceptar.PerformClick()
                    Else
                        SendEnter(Me)
                    End If
            End Select
        End If
    End Sub
    ''' <summary>
    ''' The Down arrow jumps from the name box into the results and selects the first row, so Enter,
    ''' F4 or F21 can accept it at once.
    ''' </summary>
    Private Sub txtNombre_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNombre.KeyDown
        If e.KeyCode = Keys.Down Then
            Tabla.Focus()
            ' The Count check avoids indexing Rows(0) when the search returned nothing.
            If Tabla.Rows.Count > 0 Then Tabla.Rows(0).Selected = True
        End If
    End Sub
    ''' <summary>
    ''' Wired to txtCodigo, this handler reacts to Down and Enter by selecting the first row without
    ''' moving focus, so a following F4 or F21 accepts that row.
    ''' </summary>
    Private Sub txtNCliente_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCodigo.KeyDown
        If e.KeyCode = Keys.Down Or e.KeyCode = Keys.Enter Then
            If Tabla.Rows.Count > 0 Then Tabla.Rows(0).Selected = True
        End If
    End Sub
    ''' <summary>
    ''' Maps the selected grid rows back to the public fields by column position and closes with OK.
    ''' With no selected row it does nothing and the dialog stays open. In single mode only the
    ''' first selected row is read.
    ''' </summary>
    Private Sub btnAceptar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAceptar.Click
        If Tabla.SelectedRows.Count > 0 Then
            If Not SeleccionMultiple Then
                Select Case TipoBuscador
                    ' Referencia-style lists return column 0 (the internal number) as Codigo,
                    ' column 1 as Referencia and column 2 as Nombre. The Columns.Count > 2 check
                    ' leaves Referencia and Nombre unchanged when the grid has fewer columns.
                    Case Buscadores.Familias, Buscadores.Subfamilias, Buscadores.Marcas, Buscadores.MateriasPrimas, _
                         Buscadores.Temporadas, Buscadores.Tarifas, Buscadores.Calidades, Buscadores.Divisas, _
                         Buscadores.Categorias, Buscadores.Navieras, Buscadores.Transitarios, Buscadores.TiposBultos, _
                         Buscadores.MotivosDevolucion, Buscadores.GruposDeTarifas, Buscadores.ListadosDiseñados
                        Codigo = ExtraeCampo(Tabla.SelectedRows(0).DataBoundItem(0), "", "dd/MM/yy")
                        If Tabla.Columns.Count > 2 Then
                            Referencia = ExtraeCampo(Tabla.SelectedRows(0).DataBoundItem(1), "", "dd/MM/yy")
                            Nombre = ExtraeCampo(Tabla.SelectedRows(0).DataBoundItem(2), "", "dd/MM/yy")
                        End If
                    ' Every other list returns column 0 as Codigo and column 1, whatever it holds,
                    ' as Nombre. For one-column grids such as TCodes or lots, Nombre keeps its
                    ' earlier value; Referencia is never set here.
                    Case Else
                        Codigo = ExtraeCampo(Tabla.SelectedRows(0).DataBoundItem(0), "", "dd/MM/yy")
                        If Tabla.Columns.Count > 1 Then
                            Nombre = ExtraeCampo(Tabla.SelectedRows(0).DataBoundItem(1), "", "dd/MM/yy")
                        End If
                End Select
                ' Setting DialogResult on a modal form closes it, and the caller's ShowDialog
                ' returns OK.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Else
                Select Case TipoBuscador
                    ' In multi-select mode, each selected row of these lists adds column 0, column
                    ' 1 and column 2 to dtSeleccion. MateriasPrimas, Divisas, GruposDeTarifas and
                    ' ListadosDiseñados are not in this group and fall to the default branch.
                    Case Buscadores.Familias, Buscadores.Subfamilias, Buscadores.Marcas, Buscadores.Temporadas, _
                         Buscadores.Tarifas, Buscadores.Calidades, Buscadores.Categorias, Buscadores.Navieras, _
                         Buscadores.Transitarios, Buscadores.TiposBultos, Buscadores.MotivosDevolucion
                        For Each R As DataGridViewRow In Tabla.SelectedRows
                            dtSeleccion.AddElementosRow(ExtraeCampo(R.DataBoundItem(0), "", "dd/MM/yy"), ExtraeCampo(R.DataBoundItem(1), "", "dd/MM/yy"), ExtraeCampo(R.DataBoundItem(2), "", "dd/MM/yy"))
                        Next R
                    Case Buscadores.Operarios
                        ' ReDim drops earlier contents and sizes the array to the selected count.
                        ' Three selected operators give indices 0 to 2, each holding a column-0
                        ' code; dtSeleccion is not touched for this list.
                        ReDim Operarios(Tabla.SelectedRows.Count - 1)
                        For K As Integer = 0 To Tabla.SelectedRows.Count - 1
                            Operarios(K) = ExtraeCampo(Tabla.SelectedRows(K).DataBoundItem(0), "", "dd/MM/yy")
                        Next K
                    Case Else
                        ' Default branch: each row adds column 0 once through ExtraeCampo, then
                        ' column 0 and column 1 as raw values. The code therefore fills the first
                        ' two fields of the new row.
                        For Each R As DataGridViewRow In Tabla.SelectedRows
                            dtSeleccion.AddElementosRow(ExtraeCampo(R.DataBoundItem(0), "", "dd/MM/yy"), R.DataBoundItem(0), R.DataBoundItem(1))
                        Next R
                End Select

                ' OK is returned even though Codigo stays empty from Load, so multi-select callers
                ' read dtSeleccion or Operarios instead.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub
    ''' <summary>
    ''' Cancel clears Codigo and closes. A modal form closed this way returns DialogResult.Cancel,
    ''' so callers may test either.
    ''' </summary>
    Private Sub btnCancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancelar.Click
        Codigo = ""
        Me.Close()
    End Sub
    ''' <summary>
    ''' The NIF box uses the same debounce. FormatoTextBox is called with a different second
    ''' argument here than for the name and code boxes.
    ''' </summary>
    Private Sub txtNif_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNif.TextChanged
        FormatoTextBox(sender, 1)
        InicializaTimer()
    End Sub
    ''' <summary>
    ''' Restarts the countdown from zero. Stopping and re-enabling the timer throws away the time
    ''' already elapsed, so a burst of edits leads to one RedibujaTabla call after the last edit.
    ''' </summary>
    Private Sub InicializaTimer()
        Timer1.Stop()
        Timer1.Enabled = False
        Timer1.Enabled = True
        Timer1.Start()
    End Sub

    ''' <summary>
    ''' The tick stops the timer first, so it fires once per pause rather than repeatedly, then
    ''' rebuilds the grid with the current filters.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Stop()
        Timer1.Enabled = False
        RedibujaTabla()
    End Sub

    ''' <summary>
    ''' Toggling inactive records changes both the total and the rows, so both are refreshed at
    ''' once, without the timer delay.
    ''' </summary>
    Private Sub ckDesactivados_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ckDesactivados.CheckedChanged
        Me.CalculaTotal()
        Me.RedibujaTabla()
    End Sub
    ''' <summary>
    ''' Commercial-name filter, shown only for clients, with the same formatting and debounce as the
    ''' name box.
    ''' </summary>
    Private Sub txtNomCom_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNomCom.TextChanged
        FormatoTextBox(sender, 55)
        InicializaTimer()
    End Sub

    Private Sub Tabla_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellContentClick

    End Sub

    ''' <summary>
    ''' Double-clicking a cell accepts through the same path as the button, including its check that
    ''' a row is selected.
    ''' </summary>
    Private Sub Tabla_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabla.CellDoubleClick
        btnAceptar.PerformClick()
    End Sub

    ''' <summary>
    ''' A new country makes the province choice stale, so the province list is rebuilt and reset to
    ''' its placeholder before the search timer restarts.
    ''' </summary>
    Private Sub cbPais_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPais.SelectedIndexChanged
        CargarComboProvincias()
        InicializaTimer()
    End Sub
    ''' <summary>
    ''' Same placeholder pattern as the country combo, limited to provinces of the selected country.
    ''' With '&lt;NINGUNO&gt;' chosen the country value is '0', so after the placeholder the list
    ''' holds only provinces whose NPais is '0'.
    ''' </summary>
    Private Sub CargarComboProvincias()
        Dim DtProvincias As New DataTable
        ConsultaSQL("SELECT  '<NINGUNO>' AS Nombre,'0' as Codigo, 1 AS Tabla " & _
                    "UNION ALL SELECT Nombre, Codigo, 2 AS Tabla FROM Provincias " & _
                    "WHERE NPais='" & Replace(ExtraeCampo(cbPais.SelectedValue, "", "dd/MM/yy"), "'", "''") & _
                    "' ORDER BY Tabla,Nombre", DtProvincias, -1)
        cbProvincia.ValueMember = "Codigo"
        cbProvincia.DisplayMember = "Nombre"
        cbProvincia.DataSource = DtProvincias
        ' Resetting to index 0 clears any province filter left from the previous country, so an
        ' old province code is not combined with the new country.
        cbProvincia.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Changing the province only restarts the timer. RedibujaTabla reads the province filter from
    ''' the combo when it runs.
    ''' </summary>
    Private Sub cbProvincia_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbProvincia.SelectedIndexChanged
        InicializaTimer()
    End Sub
End Class
