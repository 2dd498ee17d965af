Option Strict Off
Option Explicit On

Partial Public Class dsDatosLocales
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ConfiguracionPedidosModoFeriaRow
        Inherits Global.System.Data.DataRow
        
        Private tableConfiguracionPedidosModoFeria As ConfiguracionPedidosModoFeriaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ImprimirPedido() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableConfiguracionPedidosModoFeria.ImprimirPedidoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImprimirPedido' de la tabla 'ConfiguracionPedidosModoFeria' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableConfiguracionPedidosModoFeria.ImprimirPedidoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsImprimirPedidoNull() As Boolean
            Return Me.IsNull(Me.tableConfiguracionPedidosModoFeria.ImprimirPedidoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetImprimirPedidoNull()
            Me(Me.tableConfiguracionPedidosModoFeria.ImprimirPedidoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class VisualizacionMaquinasRow
        Inherits Global.System.Data.DataRow
        
        Private tableVisualizacionMaquinas As VisualizacionMaquinasDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVisualizacionMaquinas = CType(Me.Table,VisualizacionMaquinasDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMaquina() As Short
            Get
                Try 
                    Return CType(Me(Me.tableVisualizacionMaquinas.NMaquinaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NMaquina' de la tabla 'VisualizacionMaquinas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisualizacionMaquinas.NMaquinaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNMaquinaNull() As Boolean
            Return Me.IsNull(Me.tableVisualizacionMaquinas.NMaquinaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNMaquinaNull()
            Me(Me.tableVisualizacionMaquinas.NMaquinaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class VisualizacionProcesosRow
        Inherits Global.System.Data.DataRow
        
        Private tableVisualizacionProcesos As VisualizacionProcesosDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVisualizacionProcesos = CType(Me.Table,VisualizacionProcesosDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NProceso() As Short
            Get
                Try 
                    Return CType(Me(Me.tableVisualizacionProcesos.NProcesoColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NProceso' de la tabla 'VisualizacionProcesos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVisualizacionProcesos.NProcesoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNProcesoNull() As Boolean
            Return Me.IsNull(Me.tableVisualizacionProcesos.NProcesoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNProcesoNull()
            Me(Me.tableVisualizacionProcesos.NProcesoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class CertificadoFirmaLotesRow
        Inherits Global.System.Data.DataRow
        
        Private tableCertificadoFirmaLotes As CertificadoFirmaLotesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCertificadoFirmaLotes = CType(Me.Table,CertificadoFirmaLotesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RutaCertificado() As String
            Get
                Try 
                    Return CType(Me(Me.tableCertificadoFirmaLotes.RutaCertificadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RutaCertificado' de la tabla 'CertificadoFirmaLotes' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableCertificadoFirmaLotes.RutaCertificadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ContraseñaCertificado() As String
            Get
                Try 
                    Return CType(Me(Me.tableCertificadoFirmaLotes.ContraseñaCertificadoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ContraseñaCertificado' de la tabla 'CertificadoFirmaLotes' "& _ 
                            "es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCertificadoFirmaLotes.ContraseñaCertificadoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRutaCertificadoNull() As Boolean
            Return Me.IsNull(Me.tableCertificadoFirmaLotes.RutaCertificadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRutaCertificadoNull()
            Me(Me.tableCertificadoFirmaLotes.RutaCertificadoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsContraseñaCertificadoNull() As Boolean
            Return Me.IsNull(Me.tableCertificadoFirmaLotes.ContraseñaCertificadoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetContraseñaCertificadoNull()
            Me(Me.tableCertificadoFirmaLotes.ContraseñaCertificadoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class RutaImagenesRow
        Inherits Global.System.Data.DataRow
        
        Private tableRutaImagenes As RutaImagenesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRutaImagenes = CType(Me.Table,RutaImagenesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ruta() As String
            Get
                Try 
                    Return CType(Me(Me.tableRutaImagenes.RutaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ruta' de la tabla 'RutaImagenes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRutaImagenes.RutaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRutaNull() As Boolean
            Return Me.IsNull(Me.tableRutaImagenes.RutaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRutaNull()
            Me(Me.tableRutaImagenes.RutaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class SalidaAutomaticaOperarioRow
        Inherits Global.System.Data.DataRow
        
        Private tableSalidaAutomaticaOperario As SalidaAutomaticaOperarioDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSalidaAutomaticaOperario = CType(Me.Table,SalidaAutomaticaOperarioDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ActivarSalidaAutomatica() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableSalidaAutomaticaOperario.ActivarSalidaAutomaticaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ActivarSalidaAutomatica' de la tabla 'SalidaAutomaticaOpera"& _ 
                            "rio' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSalidaAutomaticaOperario.ActivarSalidaAutomaticaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MinutosInactividad() As Short
            Get
                Try 
                    Return CType(Me(Me.tableSalidaAutomaticaOperario.MinutosInactividadColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MinutosInactividad' de la tabla 'SalidaAutomaticaOperario'"& _ 
                            " es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSalidaAutomaticaOperario.MinutosInactividadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsActivarSalidaAutomaticaNull() As Boolean
            Return Me.IsNull(Me.tableSalidaAutomaticaOperario.ActivarSalidaAutomaticaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetActivarSalidaAutomaticaNull()
            Me(Me.tableSalidaAutomaticaOperario.ActivarSalidaAutomaticaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMinutosInactividadNull() As Boolean
            Return Me.IsNull(Me.tableSalidaAutomaticaOperario.MinutosInactividadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMinutosInactividadNull()
            Me(Me.tableSalidaAutomaticaOperario.MinutosInactividadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TiposImportacionArticulosRow
        Inherits Global.System.Data.DataRow
        
        Private tableTiposImportacionArticulos As TiposImportacionArticulosDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTiposImportacionArticulos = CType(Me.Table,TiposImportacionArticulosDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipoImportacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableTiposImportacionArticulos.TipoImportacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TipoImportacion' de la tabla 'TiposImportacionArticulos' es "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTiposImportacionArticulos.TipoImportacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ruta() As String
            Get
                Try 
                    Return CType(Me(Me.tableTiposImportacionArticulos.RutaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ruta' de la tabla 'TiposImportacionArticulos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTiposImportacionArticulos.RutaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipoArchivo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableTiposImportacionArticulos.TipoArchivoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TipoArchivo' de la tabla 'TiposImportacionArticulos' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTiposImportacionArticulos.TipoArchivoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Separador() As String
            Get
                Try 
                    Return CType(Me(Me.tableTiposImportacionArticulos.SeparadorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Separador' de la tabla 'TiposImportacionArticulos' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTiposImportacionArticulos.SeparadorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Referencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableTiposImportacionArticulos.ReferenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Referencia' de la tabla 'TiposImportacionArticulos' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTiposImportacionArticulos.ReferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RefProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTiposImportacionArticulos.RefProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RefProveedor' de la tabla 'TiposImportacionArticulos' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableTiposImportacionArticulos.RefProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NomProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTiposImportacionArticulos.NomProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NomProveedor' de la tabla 'TiposImportacionArticulos' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableTiposImportacionArticulos.NomProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableTiposImportacionArticulos.CodProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodProveedor' de la tabla 'TiposImportacionArticulos' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableTiposImportacionArticulos.CodProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableTiposImportacionArticulos.NombreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Nombre' de la tabla 'TiposImportacionArticulos' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableTiposImportacionArticulos.NombreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Familia() As String
            Get
                Try 
                    Return CType(Me(Me.tableTiposImportacionArticulos.FamiliaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Familia' de la tabla 'TiposImportacionArticulos' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableTiposImportacionArticulos.FamiliaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Subfamilia() As String
            Get
                Try 
                    Return CType(Me(Me.tableTiposImportacionArticulos.SubfamiliaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Subfamilia' de la tabla 'TiposImportacionArticulos' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTiposImportacionArticulos.SubfamiliaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Temporada() As String
            Get
                Try 
                    Return CType(Me(Me.tableTiposImportacionArticulos.TemporadaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Temporada' de la tabla 'TiposImportacionArticulos' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTiposImportacionArticulos.TemporadaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Categoria() As String
            Get
                Try 
                    Return CType(Me(Me.tableTiposImportacionArticulos.CategoriaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Categoria' de la tabla 'TiposImportacionArticulos' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTiposImportacionArticulos.CategoriaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NombreIngles() As String
            Get
                Try 
                    Return CType(Me(Me.tableTiposImportacionArticulos.NombreInglesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreIngles' de la tabla 'TiposImportacionArticulos' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableTiposImportacionArticulos.NombreInglesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UrlImagen() As String
            Get
                Try 
                    Return CType(Me(Me.tableTiposImportacionArticulos.UrlImagenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'UrlImagen' de la tabla 'TiposImportacionArticulos' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableTiposImportacionArticulos.UrlImagenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodBarras() As String
            Get
                Try 
                    Return CType(Me(Me.tableTiposImportacionArticulos.CodBarrasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodBarras' de la tabla 'TiposImportacionArticulos' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableTiposImportacionArticulos.CodBarrasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Marca() As String
            Get
                Try 
                    Return CType(Me(Me.tableTiposImportacionArticulos.MarcaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Marca' de la tabla 'TiposImportacionArticulos' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTiposImportacionArticulos.MarcaColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
