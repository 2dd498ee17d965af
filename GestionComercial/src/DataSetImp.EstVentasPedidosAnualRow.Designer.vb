Option Strict Off
Option Explicit On

Partial Public Class DataSetImp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DetalleProcesosArticuloOrdenRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property IDLineaArticulo() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleProcesosArticuloOrden.IDLineaArticuloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'IDLineaArticulo' de la tabla 'DetalleProcesosArticuloOr"& _ 
                            "den' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleProcesosArticuloOrden.IDLineaArticuloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNProcesoNull() As Boolean
            Return Me.IsNull(Me.tableDetalleProcesosArticuloOrden.NProcesoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNProcesoNull()
            Me(Me.tableDetalleProcesosArticuloOrden.NProcesoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsProcesoNull() As Boolean
            Return Me.IsNull(Me.tableDetalleProcesosArticuloOrden.ProcesoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetProcesoNull()
            Me(Me.tableDetalleProcesosArticuloOrden.ProcesoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsIDLineaArticuloNull() As Boolean
            Return Me.IsNull(Me.tableDetalleProcesosArticuloOrden.IDLineaArticuloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetIDLineaArticuloNull()
            Me(Me.tableDetalleProcesosArticuloOrden.IDLineaArticuloColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class AsignacionProcesoMaquinaRow
        Inherits Global.System.Data.DataRow
        
        Private tableAsignacionProcesoMaquina As AsignacionProcesoMaquinaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAsignacionProcesoMaquina = CType(Me.Table,AsignacionProcesoMaquinaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Proceso() As String
            Get
                Try 
                    Return CType(Me(Me.tableAsignacionProcesoMaquina.ProcesoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Proceso' de la tabla 'AsignacionProcesoMaquina' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableAsignacionProcesoMaquina.ProcesoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMaquina() As Short
            Get
                Try 
                    Return CType(Me(Me.tableAsignacionProcesoMaquina.NMaquinaColumn),Short)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NMaquina' de la tabla 'AsignacionProcesoMaquina' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableAsignacionProcesoMaquina.NMaquinaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsProcesoNull() As Boolean
            Return Me.IsNull(Me.tableAsignacionProcesoMaquina.ProcesoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetProcesoNull()
            Me(Me.tableAsignacionProcesoMaquina.ProcesoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNMaquinaNull() As Boolean
            Return Me.IsNull(Me.tableAsignacionProcesoMaquina.NMaquinaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNMaquinaNull()
            Me(Me.tableAsignacionProcesoMaquina.NMaquinaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class EstVentasPedidosAnualRow
        Inherits Global.System.Data.DataRow
        
        Private tableEstVentasPedidosAnual As EstVentasPedidosAnualDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEstVentasPedidosAnual = CType(Me.Table,EstVentasPedidosAnualDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Referencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.ReferenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Referencia' de la tabla 'EstVentasPedidosAnual' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.ReferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.NombreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Nombre' de la tabla 'EstVentasPedidosAnual' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.NombreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Enero() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.EneroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Enero' de la tabla 'EstVentasPedidosAnual' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.EneroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Febrero() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.FebreroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Febrero' de la tabla 'EstVentasPedidosAnual' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.FebreroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Marzo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.MarzoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Marzo' de la tabla 'EstVentasPedidosAnual' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.MarzoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Abril() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.AbrilColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Abril' de la tabla 'EstVentasPedidosAnual' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.AbrilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mayo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.MayoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mayo' de la tabla 'EstVentasPedidosAnual' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.MayoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Junio() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.JunioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Junio' de la tabla 'EstVentasPedidosAnual' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.JunioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Julio() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.JulioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Julio' de la tabla 'EstVentasPedidosAnual' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.JulioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Agosto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.AgostoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Agosto' de la tabla 'EstVentasPedidosAnual' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.AgostoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Septiembre() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.SeptiembreColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Septiembre' de la tabla 'EstVentasPedidosAnual' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.SeptiembreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Octubre() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.OctubreColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Octubre' de la tabla 'EstVentasPedidosAnual' es DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.OctubreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Noviembre() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.NoviembreColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Noviembre' de la tabla 'EstVentasPedidosAnual' es DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.NoviembreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Diciembre() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.DiciembreColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Diciembre' de la tabla 'EstVentasPedidosAnual' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.DiciembreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Enero1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.Enero1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Enero1' de la tabla 'EstVentasPedidosAnual' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.Enero1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Diciembre1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.Diciembre1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Diciembre1' de la tabla 'EstVentasPedidosAnual' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.Diciembre1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Noviembre1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.Noviembre1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Noviembre1' de la tabla 'EstVentasPedidosAnual' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.Noviembre1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Octubre1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.Octubre1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Octubre1' de la tabla 'EstVentasPedidosAnual' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.Octubre1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Septiembre1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.Septiembre1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Septiembre1' de la tabla 'EstVentasPedidosAnual' es D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.Septiembre1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Agosto1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.Agosto1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Agosto1' de la tabla 'EstVentasPedidosAnual' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.Agosto1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Julio1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.Julio1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Julio1' de la tabla 'EstVentasPedidosAnual' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.Julio1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Junio1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.Junio1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Junio1' de la tabla 'EstVentasPedidosAnual' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.Junio1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mayo1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.Mayo1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mayo1' de la tabla 'EstVentasPedidosAnual' es DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.Mayo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Abril1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.Abril1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Abril1' de la tabla 'EstVentasPedidosAnual' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.Abril1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Marzo1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.Marzo1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Marzo1' de la tabla 'EstVentasPedidosAnual' es DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.Marzo1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Febrero1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.Febrero1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Febrero1' de la tabla 'EstVentasPedidosAnual' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.Febrero1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Total() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableEstVentasPedidosAnual.TotalColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Total' de la tabla 'EstVentasPedidosAnual' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableEstVentasPedidosAnual.TotalColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReferenciaNull() As Boolean
            Return Me.IsNull(Me.tableEstVentasPedidosAnual.ReferenciaColumn)
        End Function
        
    End Class
    
End Class
