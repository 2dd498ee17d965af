Option Strict Off
Option Explicit On

Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ValoresFiltrosListadoDiseñadoRow
        Inherits Global.System.Data.DataRow
        
        Private tableValoresFiltrosListadoDiseñado As ValoresFiltrosListadoDiseñadoDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableValoresFiltrosListadoDiseñado = CType(Me.Table,ValoresFiltrosListadoDiseñadoDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFiltro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableValoresFiltrosListadoDiseñado.NFiltroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NFiltro' de la tabla 'ValoresFiltrosListadoDiseñado' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableValoresFiltrosListadoDiseñado.NFiltroColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Valor() As String
            Get
                Try 
                    Return CType(Me(Me.tableValoresFiltrosListadoDiseñado.ValorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Valor' de la tabla 'ValoresFiltrosListadoDiseñado' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableValoresFiltrosListadoDiseñado.ValorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Inicio() As String
            Get
                Try 
                    Return CType(Me(Me.tableValoresFiltrosListadoDiseñado.InicioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Inicio' de la tabla 'ValoresFiltrosListadoDiseñado' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableValoresFiltrosListadoDiseñado.InicioColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Fin() As String
            Get
                Try 
                    Return CType(Me(Me.tableValoresFiltrosListadoDiseñado.FinColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Fin' de la tabla 'ValoresFiltrosListadoDiseñado' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableValoresFiltrosListadoDiseñado.FinColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableValoresFiltrosListadoDiseñado.NombreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Nombre' de la tabla 'ValoresFiltrosListadoDiseñado' es "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableValoresFiltrosListadoDiseñado.NombreColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Activo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableValoresFiltrosListadoDiseñado.ActivoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Activo' de la tabla 'ValoresFiltrosListadoDiseñado' es "& _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableValoresFiltrosListadoDiseñado.ActivoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNFiltroNull() As Boolean
            Return Me.IsNull(Me.tableValoresFiltrosListadoDiseñado.NFiltroColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNFiltroNull()
            Me(Me.tableValoresFiltrosListadoDiseñado.NFiltroColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsValorNull() As Boolean
            Return Me.IsNull(Me.tableValoresFiltrosListadoDiseñado.ValorColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetValorNull()
            Me(Me.tableValoresFiltrosListadoDiseñado.ValorColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsInicioNull() As Boolean
            Return Me.IsNull(Me.tableValoresFiltrosListadoDiseñado.InicioColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetInicioNull()
            Me(Me.tableValoresFiltrosListadoDiseñado.InicioColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFinNull() As Boolean
            Return Me.IsNull(Me.tableValoresFiltrosListadoDiseñado.FinColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFinNull()
            Me(Me.tableValoresFiltrosListadoDiseñado.FinColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNombreNull() As Boolean
            Return Me.IsNull(Me.tableValoresFiltrosListadoDiseñado.NombreColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNombreNull()
            Me(Me.tableValoresFiltrosListadoDiseñado.NombreColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsActivoNull() As Boolean
            Return Me.IsNull(Me.tableValoresFiltrosListadoDiseñado.ActivoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetActivoNull()
            Me(Me.tableValoresFiltrosListadoDiseñado.ActivoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class PermisosListadoDiseñadoRow
        Inherits Global.System.Data.DataRow

        Private tablePermisosListadoDiseñado As PermisosListadoDiseñadoDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePermisosListadoDiseñado = CType(Me.Table,PermisosListadoDiseñadoDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NGrupoPermisos() As String
            Get
                Try 
                    Return CType(Me(Me.tablePermisosListadoDiseñado.NGrupoPermisosColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NGrupoPermisos' de la tabla 'PermisosListadoDiseñado' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablePermisosListadoDiseñado.NGrupoPermisosColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNGrupoPermisosNull() As Boolean
            Return Me.IsNull(Me.tablePermisosListadoDiseñado.NGrupoPermisosColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNGrupoPermisosNull()
            Me(Me.tablePermisosListadoDiseñado.NGrupoPermisosColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class FiltrosListadoDiseñadoRow
        Inherits Global.System.Data.DataRow

        Private tableFiltrosListadoDiseñado As FiltrosListadoDiseñadoDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableFiltrosListadoDiseñado = CType(Me.Table,FiltrosListadoDiseñadoDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NFiltro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFiltrosListadoDiseñado.NFiltroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NFiltro' de la tabla 'FiltrosListadoDiseñado' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableFiltrosListadoDiseñado.NFiltroColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableFiltrosListadoDiseñado.NombreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Nombre' de la tabla 'FiltrosListadoDiseñado' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableFiltrosListadoDiseñado.NombreColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipoFiltro() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFiltrosListadoDiseñado.TipoFiltroColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TipoFiltro' de la tabla 'FiltrosListadoDiseñado' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiltrosListadoDiseñado.TipoFiltroColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodigoSQL() As String
            Get
                Try 
                    Return CType(Me(Me.tableFiltrosListadoDiseñado.CodigoSQLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodigoSQL' de la tabla 'FiltrosListadoDiseñado' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiltrosListadoDiseñado.CodigoSQLColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property VariableSQL() As String
            Get
                Try 
                    Return CType(Me(Me.tableFiltrosListadoDiseñado.VariableSQLColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'VariableSQL' de la tabla 'FiltrosListadoDiseñado' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiltrosListadoDiseñado.VariableSQLColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TipoBuscador() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableFiltrosListadoDiseñado.TipoBuscadorColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'TipoBuscador' de la tabla 'FiltrosListadoDiseñado' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiltrosListadoDiseñado.TipoBuscadorColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValorFiltroInactivo() As String
            Get
                Try 
                    Return CType(Me(Me.tableFiltrosListadoDiseñado.ValorFiltroInactivoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ValorFiltroInactivo' de la tabla 'FiltrosListadoDiseñad"& _ 
                            "o' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFiltrosListadoDiseñado.ValorFiltroInactivoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNFiltroNull() As Boolean
            Return Me.IsNull(Me.tableFiltrosListadoDiseñado.NFiltroColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNFiltroNull()
            Me(Me.tableFiltrosListadoDiseñado.NFiltroColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNombreNull() As Boolean
            Return Me.IsNull(Me.tableFiltrosListadoDiseñado.NombreColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNombreNull()
            Me(Me.tableFiltrosListadoDiseñado.NombreColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTipoFiltroNull() As Boolean
            Return Me.IsNull(Me.tableFiltrosListadoDiseñado.TipoFiltroColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTipoFiltroNull()
            Me(Me.tableFiltrosListadoDiseñado.TipoFiltroColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCodigoSQLNull() As Boolean
            Return Me.IsNull(Me.tableFiltrosListadoDiseñado.CodigoSQLColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCodigoSQLNull()
            Me(Me.tableFiltrosListadoDiseñado.CodigoSQLColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsVariableSQLNull() As Boolean
            Return Me.IsNull(Me.tableFiltrosListadoDiseñado.VariableSQLColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetVariableSQLNull()
            Me(Me.tableFiltrosListadoDiseñado.VariableSQLColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTipoBuscadorNull() As Boolean
            Return Me.IsNull(Me.tableFiltrosListadoDiseñado.TipoBuscadorColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTipoBuscadorNull()
            Me(Me.tableFiltrosListadoDiseñado.TipoBuscadorColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsValorFiltroInactivoNull() As Boolean
            Return Me.IsNull(Me.tableFiltrosListadoDiseñado.ValorFiltroInactivoColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetValorFiltroInactivoNull()
            Me(Me.tableFiltrosListadoDiseñado.ValorFiltroInactivoColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DetalleNivelesSaldoOrdenRow
        Inherits Global.System.Data.DataRow

        Private tableDetalleNivelesSaldoOrden As DetalleNivelesSaldoOrdenDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDetalleNivelesSaldoOrden = CType(Me.Table,DetalleNivelesSaldoOrdenDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDLineaArticulo() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDetalleNivelesSaldoOrden.IDLineaArticuloColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IDLineaArticulo' de la tabla 'DetalleNivelesSaldoOrden' "& _ 
                            "es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleNivelesSaldoOrden.IDLineaArticuloColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NivelSaldo() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleNivelesSaldoOrden.NivelSaldoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NivelSaldo' de la tabla 'DetalleNivelesSaldoOrden' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleNivelesSaldoOrden.NivelSaldoColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NArticulo() As Long
            Get
                Try 
                    Return CType(Me(Me.tableDetalleNivelesSaldoOrden.NArticuloColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NArticulo' de la tabla 'DetalleNivelesSaldoOrden' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleNivelesSaldoOrden.NArticuloColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Referencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleNivelesSaldoOrden.ReferenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Referencia' de la tabla 'DetalleNivelesSaldoOrden' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleNivelesSaldoOrden.ReferenciaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Articulo() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleNivelesSaldoOrden.ArticuloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Articulo' de la tabla 'DetalleNivelesSaldoOrden' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleNivelesSaldoOrden.ArticuloColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Talla() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleNivelesSaldoOrden.TallaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Talla' de la tabla 'DetalleNivelesSaldoOrden' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleNivelesSaldoOrden.TallaColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Color() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleNivelesSaldoOrden.ColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Color' de la tabla 'DetalleNivelesSaldoOrden' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleNivelesSaldoOrden.ColorColumn) = value
            End Set
        End Property
    End Class
    
End Class
