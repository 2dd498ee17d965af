Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsDatosLocales"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsDatosLocales
    Inherits Global.System.Data.DataSet
    
    Private tableConexionSQL As ConexionSQLDataTable
    
    Private tableEmpresa As EmpresaDataTable
    
    Private tableConexionSQLTPV As ConexionSQLTPVDataTable
    
    Private tableImpresoras As ImpresorasDataTable
    
    Private tableVersionProducto As VersionProductoDataTable
    
    Private tablePoblacionEntrega As PoblacionEntregaDataTable
    
    Private tableContabilidad As ContabilidadDataTable
    
    Private tableCopiaSeguridad As CopiaSeguridadDataTable
    
    Private tableImpresoraEtiquetas As ImpresoraEtiquetasDataTable
    
    Private tableImportarTPV As ImportarTPVDataTable
    
    Private tableTarifaCostesTPV As TarifaCostesTPVDataTable
    
    Private tableTerminalPDARepresentanteEliminar As TerminalPDARepresentanteEliminarDataTable
    
    Private tableConfiguracionCorreoRecepcionPedido As ConfiguracionCorreoRecepcionPedidoDataTable
    
    Private tableConfiguracionPreparacionPedidos As ConfiguracionPreparacionPedidosDataTable
    
    Private tableUsuarioInicio As UsuarioInicioDataTable
    
    Private tableLectorCodigoBarrasTerminalProduccion As LectorCodigoBarrasTerminalProduccionDataTable
    
    Private tableEtiquetadorasProduccion As EtiquetadorasProduccionDataTable
    
    Private tableTerminalProduccion As TerminalProduccionDataTable
    
    Private tableEntradasDispositivos As EntradasDispositivosDataTable
    
    Private tableConfiguracionPedidosModoFeria As ConfiguracionPedidosModoFeriaDataTable
    
    Private tableVisualizacionMaquinas As VisualizacionMaquinasDataTable
    
    Private tableVisualizacionProcesos As VisualizacionProcesosDataTable
    
    Private tableCertificadoFirmaLotes As CertificadoFirmaLotesDataTable
    
    Private tableRutaImagenes As RutaImagenesDataTable
    
    Private tableSalidaAutomaticaOperario As SalidaAutomaticaOperarioDataTable
    
    Private tableTiposImportacionArticulos As TiposImportacionArticulosDataTable
    
    Private tableBasculaProduccion As BasculaProduccionDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("ConexionSQL")) Is Nothing) Then
                MyBase.Tables.Add(New ConexionSQLDataTable(ds.Tables("ConexionSQL")))
            End If
            If (Not (ds.Tables("Empresa")) Is Nothing) Then
                MyBase.Tables.Add(New EmpresaDataTable(ds.Tables("Empresa")))
            End If
            If (Not (ds.Tables("ConexionSQLTPV")) Is Nothing) Then
                MyBase.Tables.Add(New ConexionSQLTPVDataTable(ds.Tables("ConexionSQLTPV")))
            End If
            If (Not (ds.Tables("Impresoras")) Is Nothing) Then
                MyBase.Tables.Add(New ImpresorasDataTable(ds.Tables("Impresoras")))
            End If
            If (Not (ds.Tables("VersionProducto")) Is Nothing) Then
                MyBase.Tables.Add(New VersionProductoDataTable(ds.Tables("VersionProducto")))
            End If
            If (Not (ds.Tables("PoblacionEntrega")) Is Nothing) Then
                MyBase.Tables.Add(New PoblacionEntregaDataTable(ds.Tables("PoblacionEntrega")))
            End If
            If (Not (ds.Tables("Contabilidad")) Is Nothing) Then
                MyBase.Tables.Add(New ContabilidadDataTable(ds.Tables("Contabilidad")))
            End If
            If (Not (ds.Tables("CopiaSeguridad")) Is Nothing) Then
                MyBase.Tables.Add(New CopiaSeguridadDataTable(ds.Tables("CopiaSeguridad")))
            End If
            If (Not (ds.Tables("ImpresoraEtiquetas")) Is Nothing) Then
                MyBase.Tables.Add(New ImpresoraEtiquetasDataTable(ds.Tables("ImpresoraEtiquetas")))
            End If
            If (Not (ds.Tables("ImportarTPV")) Is Nothing) Then
                MyBase.Tables.Add(New ImportarTPVDataTable(ds.Tables("ImportarTPV")))
            End If
            If (Not (ds.Tables("TarifaCostesTPV")) Is Nothing) Then
                MyBase.Tables.Add(New TarifaCostesTPVDataTable(ds.Tables("TarifaCostesTPV")))
            End If
            If (Not (ds.Tables("TerminalPDARepresentanteEliminar")) Is Nothing) Then
                MyBase.Tables.Add(New TerminalPDARepresentanteEliminarDataTable(ds.Tables("TerminalPDARepresentanteEliminar")))
            End If
            If (Not (ds.Tables("ConfiguracionCorreoRecepcionPedido")) Is Nothing) Then
                MyBase.Tables.Add(New ConfiguracionCorreoRecepcionPedidoDataTable(ds.Tables("ConfiguracionCorreoRecepcionPedido")))
            End If
            If (Not (ds.Tables("ConfiguracionPreparacionPedidos")) Is Nothing) Then
                MyBase.Tables.Add(New ConfiguracionPreparacionPedidosDataTable(ds.Tables("ConfiguracionPreparacionPedidos")))
            End If
            If (Not (ds.Tables("UsuarioInicio")) Is Nothing) Then
                MyBase.Tables.Add(New UsuarioInicioDataTable(ds.Tables("UsuarioInicio")))
            End If
            If (Not (ds.Tables("LectorCodigoBarrasTerminalProduccion")) Is Nothing) Then
                MyBase.Tables.Add(New LectorCodigoBarrasTerminalProduccionDataTable(ds.Tables("LectorCodigoBarrasTerminalProduccion")))
            End If
            If (Not (ds.Tables("EtiquetadorasProduccion")) Is Nothing) Then
                MyBase.Tables.Add(New EtiquetadorasProduccionDataTable(ds.Tables("EtiquetadorasProduccion")))
            End If
            If (Not (ds.Tables("TerminalProduccion")) Is Nothing) Then
                MyBase.Tables.Add(New TerminalProduccionDataTable(ds.Tables("TerminalProduccion")))
            End If
            If (Not (ds.Tables("EntradasDispositivos")) Is Nothing) Then
                MyBase.Tables.Add(New EntradasDispositivosDataTable(ds.Tables("EntradasDispositivos")))
            End If
            If (Not (ds.Tables("ConfiguracionPedidosModoFeria")) Is Nothing) Then
                MyBase.Tables.Add(New ConfiguracionPedidosModoFeriaDataTable(ds.Tables("ConfiguracionPedidosModoFeria")))
            End If
            If (Not (ds.Tables("VisualizacionMaquinas")) Is Nothing) Then
                MyBase.Tables.Add(New VisualizacionMaquinasDataTable(ds.Tables("VisualizacionMaquinas")))
            End If
            If (Not (ds.Tables("VisualizacionProcesos")) Is Nothing) Then
                MyBase.Tables.Add(New VisualizacionProcesosDataTable(ds.Tables("VisualizacionProcesos")))
            End If
            If (Not (ds.Tables("CertificadoFirmaLotes")) Is Nothing) Then
                MyBase.Tables.Add(New CertificadoFirmaLotesDataTable(ds.Tables("CertificadoFirmaLotes")))
            End If
            If (Not (ds.Tables("RutaImagenes")) Is Nothing) Then
                MyBase.Tables.Add(New RutaImagenesDataTable(ds.Tables("RutaImagenes")))
            End If
            If (Not (ds.Tables("SalidaAutomaticaOperario")) Is Nothing) Then
                MyBase.Tables.Add(New SalidaAutomaticaOperarioDataTable(ds.Tables("SalidaAutomaticaOperario")))
            End If
            If (Not (ds.Tables("TiposImportacionArticulos")) Is Nothing) Then
                MyBase.Tables.Add(New TiposImportacionArticulosDataTable(ds.Tables("TiposImportacionArticulos")))
            End If
            If (Not (ds.Tables("BasculaProduccion")) Is Nothing) Then
                MyBase.Tables.Add(New BasculaProduccionDataTable(ds.Tables("BasculaProduccion")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ConexionSQL() As ConexionSQLDataTable
        Get
            Return Me.tableConexionSQL
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Empresa() As EmpresaDataTable
        Get
            Return Me.tableEmpresa
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ConexionSQLTPV() As ConexionSQLTPVDataTable
        Get
            Return Me.tableConexionSQLTPV
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Impresoras() As ImpresorasDataTable
        Get
            Return Me.tableImpresoras
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VersionProducto() As VersionProductoDataTable
        Get
            Return Me.tableVersionProducto
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property PoblacionEntrega() As PoblacionEntregaDataTable
        Get
            Return Me.tablePoblacionEntrega
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Contabilidad() As ContabilidadDataTable
        Get
            Return Me.tableContabilidad
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CopiaSeguridad() As CopiaSeguridadDataTable
        Get
            Return Me.tableCopiaSeguridad
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ImpresoraEtiquetas() As ImpresoraEtiquetasDataTable
        Get
            Return Me.tableImpresoraEtiquetas
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ImportarTPV() As ImportarTPVDataTable
        Get
            Return Me.tableImportarTPV
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TarifaCostesTPV() As TarifaCostesTPVDataTable
        Get
            Return Me.tableTarifaCostesTPV
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TerminalPDARepresentanteEliminar() As TerminalPDARepresentanteEliminarDataTable
        Get
            Return Me.tableTerminalPDARepresentanteEliminar
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ConfiguracionCorreoRecepcionPedido() As ConfiguracionCorreoRecepcionPedidoDataTable
        Get
            Return Me.tableConfiguracionCorreoRecepcionPedido
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ConfiguracionPreparacionPedidos() As ConfiguracionPreparacionPedidosDataTable
        Get
            Return Me.tableConfiguracionPreparacionPedidos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property UsuarioInicio() As UsuarioInicioDataTable
        Get
            Return Me.tableUsuarioInicio
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property LectorCodigoBarrasTerminalProduccion() As LectorCodigoBarrasTerminalProduccionDataTable
        Get
            Return Me.tableLectorCodigoBarrasTerminalProduccion
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EtiquetadorasProduccion() As EtiquetadorasProduccionDataTable
        Get
            Return Me.tableEtiquetadorasProduccion
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TerminalProduccion() As TerminalProduccionDataTable
        Get
            Return Me.tableTerminalProduccion
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property EntradasDispositivos() As EntradasDispositivosDataTable
        Get
            Return Me.tableEntradasDispositivos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ConfiguracionPedidosModoFeria() As ConfiguracionPedidosModoFeriaDataTable
        Get
            Return Me.tableConfiguracionPedidosModoFeria
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VisualizacionMaquinas() As VisualizacionMaquinasDataTable
        Get
            Return Me.tableVisualizacionMaquinas
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property VisualizacionProcesos() As VisualizacionProcesosDataTable
        Get
            Return Me.tableVisualizacionProcesos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property CertificadoFirmaLotes() As CertificadoFirmaLotesDataTable
        Get
            Return Me.tableCertificadoFirmaLotes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RutaImagenes() As RutaImagenesDataTable
        Get
            Return Me.tableRutaImagenes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SalidaAutomaticaOperario() As SalidaAutomaticaOperarioDataTable
        Get
            Return Me.tableSalidaAutomaticaOperario
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property TiposImportacionArticulos() As TiposImportacionArticulosDataTable
        Get
            Return Me.tableTiposImportacionArticulos
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BasculaProduccion() As BasculaProduccionDataTable
        Get
            Return Me.tableBasculaProduccion
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsDatosLocales = CType(MyBase.Clone,dsDatosLocales)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
End Class
