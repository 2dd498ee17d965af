Partial Public Class dsDatosLocales
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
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
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableConexionSQL = CType(MyBase.Tables("ConexionSQL"),ConexionSQLDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConexionSQL) Is Nothing) Then
                Me.tableConexionSQL.InitVars
            End If
        End If
        Me.tableEmpresa = CType(MyBase.Tables("Empresa"),EmpresaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEmpresa) Is Nothing) Then
                Me.tableEmpresa.InitVars
            End If
        End If
        Me.tableConexionSQLTPV = CType(MyBase.Tables("ConexionSQLTPV"),ConexionSQLTPVDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConexionSQLTPV) Is Nothing) Then
                Me.tableConexionSQLTPV.InitVars
            End If
        End If
        Me.tableImpresoras = CType(MyBase.Tables("Impresoras"),ImpresorasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableImpresoras) Is Nothing) Then
                Me.tableImpresoras.InitVars
            End If
        End If
        Me.tableVersionProducto = CType(MyBase.Tables("VersionProducto"),VersionProductoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVersionProducto) Is Nothing) Then
                Me.tableVersionProducto.InitVars
            End If
        End If
        Me.tablePoblacionEntrega = CType(MyBase.Tables("PoblacionEntrega"),PoblacionEntregaDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePoblacionEntrega) Is Nothing) Then
                Me.tablePoblacionEntrega.InitVars
            End If
        End If
        Me.tableContabilidad = CType(MyBase.Tables("Contabilidad"),ContabilidadDataTable)
        If (initTable = true) Then
            If (Not (Me.tableContabilidad) Is Nothing) Then
                Me.tableContabilidad.InitVars
            End If
        End If
        Me.tableCopiaSeguridad = CType(MyBase.Tables("CopiaSeguridad"),CopiaSeguridadDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCopiaSeguridad) Is Nothing) Then
                Me.tableCopiaSeguridad.InitVars
            End If
        End If
        Me.tableImpresoraEtiquetas = CType(MyBase.Tables("ImpresoraEtiquetas"),ImpresoraEtiquetasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableImpresoraEtiquetas) Is Nothing) Then
                Me.tableImpresoraEtiquetas.InitVars
            End If
        End If
        Me.tableImportarTPV = CType(MyBase.Tables("ImportarTPV"),ImportarTPVDataTable)
        If (initTable = true) Then
            If (Not (Me.tableImportarTPV) Is Nothing) Then
                Me.tableImportarTPV.InitVars
            End If
        End If
        Me.tableTarifaCostesTPV = CType(MyBase.Tables("TarifaCostesTPV"),TarifaCostesTPVDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTarifaCostesTPV) Is Nothing) Then
                Me.tableTarifaCostesTPV.InitVars
            End If
        End If
        Me.tableTerminalPDARepresentanteEliminar = CType(MyBase.Tables("TerminalPDARepresentanteEliminar"),TerminalPDARepresentanteEliminarDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTerminalPDARepresentanteEliminar) Is Nothing) Then
                Me.tableTerminalPDARepresentanteEliminar.InitVars
            End If
        End If
        Me.tableConfiguracionCorreoRecepcionPedido = CType(MyBase.Tables("ConfiguracionCorreoRecepcionPedido"),ConfiguracionCorreoRecepcionPedidoDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConfiguracionCorreoRecepcionPedido) Is Nothing) Then
                Me.tableConfiguracionCorreoRecepcionPedido.InitVars
            End If
        End If
        Me.tableConfiguracionPreparacionPedidos = CType(MyBase.Tables("ConfiguracionPreparacionPedidos"),ConfiguracionPreparacionPedidosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConfiguracionPreparacionPedidos) Is Nothing) Then
                Me.tableConfiguracionPreparacionPedidos.InitVars
            End If
        End If
        Me.tableUsuarioInicio = CType(MyBase.Tables("UsuarioInicio"),UsuarioInicioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableUsuarioInicio) Is Nothing) Then
                Me.tableUsuarioInicio.InitVars
            End If
        End If
        Me.tableLectorCodigoBarrasTerminalProduccion = CType(MyBase.Tables("LectorCodigoBarrasTerminalProduccion"),LectorCodigoBarrasTerminalProduccionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLectorCodigoBarrasTerminalProduccion) Is Nothing) Then
                Me.tableLectorCodigoBarrasTerminalProduccion.InitVars
            End If
        End If
        Me.tableEtiquetadorasProduccion = CType(MyBase.Tables("EtiquetadorasProduccion"),EtiquetadorasProduccionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEtiquetadorasProduccion) Is Nothing) Then
                Me.tableEtiquetadorasProduccion.InitVars
            End If
        End If
        Me.tableTerminalProduccion = CType(MyBase.Tables("TerminalProduccion"),TerminalProduccionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTerminalProduccion) Is Nothing) Then
                Me.tableTerminalProduccion.InitVars
            End If
        End If
        Me.tableEntradasDispositivos = CType(MyBase.Tables("EntradasDispositivos"),EntradasDispositivosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEntradasDispositivos) Is Nothing) Then
                Me.tableEntradasDispositivos.InitVars
            End If
        End If
        Me.tableConfiguracionPedidosModoFeria = CType(MyBase.Tables("ConfiguracionPedidosModoFeria"),ConfiguracionPedidosModoFeriaDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConfiguracionPedidosModoFeria) Is Nothing) Then
                Me.tableConfiguracionPedidosModoFeria.InitVars
            End If
        End If
        Me.tableVisualizacionMaquinas = CType(MyBase.Tables("VisualizacionMaquinas"),VisualizacionMaquinasDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVisualizacionMaquinas) Is Nothing) Then
                Me.tableVisualizacionMaquinas.InitVars
            End If
        End If
        Me.tableVisualizacionProcesos = CType(MyBase.Tables("VisualizacionProcesos"),VisualizacionProcesosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableVisualizacionProcesos) Is Nothing) Then
                Me.tableVisualizacionProcesos.InitVars
            End If
        End If
        Me.tableCertificadoFirmaLotes = CType(MyBase.Tables("CertificadoFirmaLotes"),CertificadoFirmaLotesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCertificadoFirmaLotes) Is Nothing) Then
                Me.tableCertificadoFirmaLotes.InitVars
            End If
        End If
        Me.tableRutaImagenes = CType(MyBase.Tables("RutaImagenes"),RutaImagenesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRutaImagenes) Is Nothing) Then
                Me.tableRutaImagenes.InitVars
            End If
        End If
        Me.tableSalidaAutomaticaOperario = CType(MyBase.Tables("SalidaAutomaticaOperario"),SalidaAutomaticaOperarioDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSalidaAutomaticaOperario) Is Nothing) Then
                Me.tableSalidaAutomaticaOperario.InitVars
            End If
        End If
        Me.tableTiposImportacionArticulos = CType(MyBase.Tables("TiposImportacionArticulos"),TiposImportacionArticulosDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTiposImportacionArticulos) Is Nothing) Then
                Me.tableTiposImportacionArticulos.InitVars
            End If
        End If
        Me.tableBasculaProduccion = CType(MyBase.Tables("BasculaProduccion"),BasculaProduccionDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBasculaProduccion) Is Nothing) Then
                Me.tableBasculaProduccion.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsDatosLocales"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsDatosLocales.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableConexionSQL = New ConexionSQLDataTable()
        MyBase.Tables.Add(Me.tableConexionSQL)
        Me.tableEmpresa = New EmpresaDataTable()
        MyBase.Tables.Add(Me.tableEmpresa)
        Me.tableConexionSQLTPV = New ConexionSQLTPVDataTable()
        MyBase.Tables.Add(Me.tableConexionSQLTPV)
        Me.tableImpresoras = New ImpresorasDataTable()
        MyBase.Tables.Add(Me.tableImpresoras)
        Me.tableVersionProducto = New VersionProductoDataTable()
        MyBase.Tables.Add(Me.tableVersionProducto)
        Me.tablePoblacionEntrega = New PoblacionEntregaDataTable()
        MyBase.Tables.Add(Me.tablePoblacionEntrega)
        Me.tableContabilidad = New ContabilidadDataTable()
        MyBase.Tables.Add(Me.tableContabilidad)
        Me.tableCopiaSeguridad = New CopiaSeguridadDataTable()
        MyBase.Tables.Add(Me.tableCopiaSeguridad)
        Me.tableImpresoraEtiquetas = New ImpresoraEtiquetasDataTable()
        MyBase.Tables.Add(Me.tableImpresoraEtiquetas)
        Me.tableImportarTPV = New ImportarTPVDataTable()
        MyBase.Tables.Add(Me.tableImportarTPV)
        Me.tableTarifaCostesTPV = New TarifaCostesTPVDataTable()
        MyBase.Tables.Add(Me.tableTarifaCostesTPV)
        Me.tableTerminalPDARepresentanteEliminar = New TerminalPDARepresentanteEliminarDataTable()
        MyBase.Tables.Add(Me.tableTerminalPDARepresentanteEliminar)
        Me.tableConfiguracionCorreoRecepcionPedido = New ConfiguracionCorreoRecepcionPedidoDataTable()
        MyBase.Tables.Add(Me.tableConfiguracionCorreoRecepcionPedido)
        Me.tableConfiguracionPreparacionPedidos = New ConfiguracionPreparacionPedidosDataTable()
        MyBase.Tables.Add(Me.tableConfiguracionPreparacionPedidos)
        Me.tableUsuarioInicio = New UsuarioInicioDataTable()
        MyBase.Tables.Add(Me.tableUsuarioInicio)
        Me.tableLectorCodigoBarrasTerminalProduccion = New LectorCodigoBarrasTerminalProduccionDataTable()
        MyBase.Tables.Add(Me.tableLectorCodigoBarrasTerminalProduccion)
        Me.tableEtiquetadorasProduccion = New EtiquetadorasProduccionDataTable()
        MyBase.Tables.Add(Me.tableEtiquetadorasProduccion)
        Me.tableTerminalProduccion = New TerminalProduccionDataTable()
        MyBase.Tables.Add(Me.tableTerminalProduccion)
        Me.tableEntradasDispositivos = New EntradasDispositivosDataTable()
        MyBase.Tables.Add(Me.tableEntradasDispositivos)
        Me.tableConfiguracionPedidosModoFeria = New ConfiguracionPedidosModoFeriaDataTable()
        MyBase.Tables.Add(Me.tableConfiguracionPedidosModoFeria)
        Me.tableVisualizacionMaquinas = New VisualizacionMaquinasDataTable()
        MyBase.Tables.Add(Me.tableVisualizacionMaquinas)
        Me.tableVisualizacionProcesos = New VisualizacionProcesosDataTable()
        MyBase.Tables.Add(Me.tableVisualizacionProcesos)
        Me.tableCertificadoFirmaLotes = New CertificadoFirmaLotesDataTable()
        MyBase.Tables.Add(Me.tableCertificadoFirmaLotes)
        Me.tableRutaImagenes = New RutaImagenesDataTable()
        MyBase.Tables.Add(Me.tableRutaImagenes)
        Me.tableSalidaAutomaticaOperario = New SalidaAutomaticaOperarioDataTable()
        MyBase.Tables.Add(Me.tableSalidaAutomaticaOperario)
        Me.tableTiposImportacionArticulos = New TiposImportacionArticulosDataTable()
        MyBase.Tables.Add(Me.tableTiposImportacionArticulos)
        Me.tableBasculaProduccion = New BasculaProduccionDataTable()
        MyBase.Tables.Add(Me.tableBasculaProduccion)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeConexionSQL() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeEmpresa() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeConexionSQLTPV() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeImpresoras() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVersionProducto() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializePoblacionEntrega() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeContabilidad() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCopiaSeguridad() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeImpresoraEtiquetas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeImportarTPV() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTarifaCostesTPV() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTerminalPDARepresentanteEliminar() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeConfiguracionCorreoRecepcionPedido() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeConfiguracionPreparacionPedidos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeUsuarioInicio() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeLectorCodigoBarrasTerminalProduccion() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeEtiquetadorasProduccion() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTerminalProduccion() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeEntradasDispositivos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeConfiguracionPedidosModoFeria() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVisualizacionMaquinas() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeVisualizacionProcesos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeCertificadoFirmaLotes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeRutaImagenes() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeSalidaAutomaticaOperario() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeTiposImportacionArticulos() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeBasculaProduccion() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
End Class
