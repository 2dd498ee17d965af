Option Strict Off
Option Explicit On

Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DetallePreparacionArticulosCompuestosRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNClienteNull()
            Me(Me.tableDetallePreparacionArticulosCompuestos.NClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNombreClienteNull() As Boolean
            Return Me.IsNull(Me.tableDetallePreparacionArticulosCompuestos.NombreClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNombreClienteNull()
            Me(Me.tableDetallePreparacionArticulosCompuestos.NombreClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFechaPedidoNull() As Boolean
            Return Me.IsNull(Me.tableDetallePreparacionArticulosCompuestos.FechaPedidoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFechaPedidoNull()
            Me(Me.tableDetallePreparacionArticulosCompuestos.FechaPedidoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsFechaEntregaPedidoNull() As Boolean
            Return Me.IsNull(Me.tableDetallePreparacionArticulosCompuestos.FechaEntregaPedidoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetFechaEntregaPedidoNull()
            Me(Me.tableDetallePreparacionArticulosCompuestos.FechaEntregaPedidoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsObservacionesPedidoNull() As Boolean
            Return Me.IsNull(Me.tableDetallePreparacionArticulosCompuestos.ObservacionesPedidoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetObservacionesPedidoNull()
            Me(Me.tableDetallePreparacionArticulosCompuestos.ObservacionesPedidoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNMotivoDevolucionNull() As Boolean
            Return Me.IsNull(Me.tableDetallePreparacionArticulosCompuestos.NMotivoDevolucionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNMotivoDevolucionNull()
            Me(Me.tableDetallePreparacionArticulosCompuestos.NMotivoDevolucionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReferenciaMotivoDevolucionNull() As Boolean
            Return Me.IsNull(Me.tableDetallePreparacionArticulosCompuestos.ReferenciaMotivoDevolucionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReferenciaMotivoDevolucionNull()
            Me(Me.tableDetallePreparacionArticulosCompuestos.ReferenciaMotivoDevolucionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNombreMotivoDevolucionNull() As Boolean
            Return Me.IsNull(Me.tableDetallePreparacionArticulosCompuestos.NombreMotivoDevolucionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNombreMotivoDevolucionNull()
            Me(Me.tableDetallePreparacionArticulosCompuestos.NombreMotivoDevolucionColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class VistaDetallePreparacionArticulosCompuestosUbicRow
        Inherits Global.System.Data.DataRow
        
        Private tableVistaDetallePreparacionArticulosCompuestosUbic As VistaDetallePreparacionArticulosCompuestosUbicDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableVistaDetallePreparacionArticulosCompuestosUbic = CType(Me.Table,VistaDetallePreparacionArticulosCompuestosUbicDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NConcepto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.NConceptoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NConcepto' de la tabla 'VistaDetallePreparacionArticulosCompue"& _ 
                            "stosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.NConceptoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NArticulo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.NArticuloColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NArticulo' de la tabla 'VistaDetallePreparacionArticulosCompu"& _ 
                            "estosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.NArticuloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Referencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.ReferenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Referencia' de la tabla 'VistaDetallePreparacionArticulosComp"& _ 
                            "uestosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.ReferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Concepto() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.ConceptoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Concepto' de la tabla 'VistaDetallePreparacionArticulosCompue"& _ 
                            "stosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.ConceptoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Talla() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.TallaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Talla' de la tabla 'VistaDetallePreparacionArticulosCompuesto"& _ 
                            "sUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.TallaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Color() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.ColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Color' de la tabla 'VistaDetallePreparacionArticulosCompuesto"& _ 
                            "sUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.ColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantidadPreparar() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.CantidadPrepararColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CantidadPreparar' de la tabla 'VistaDetallePreparacionArticul"& _ 
                            "osCompuestosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.CantidadPrepararColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantidadPreparada() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.CantidadPreparadaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CantidadPreparada' de la tabla 'VistaDetallePreparacionArticu"& _ 
                            "losCompuestosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.CantidadPreparadaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Precio() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.PrecioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Precio' de la tabla 'VistaDetallePreparacionArticulosCompuest"& _ 
                            "osUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.PrecioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importe() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.ImporteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Importe' de la tabla 'VistaDetallePreparacionArticulosCompues"& _ 
                            "tosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.ImporteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ImporteConDto1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.ImporteConDto1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImporteConDto1' de la tabla 'VistaDetallePreparacionArticulos"& _ 
                            "CompuestosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.ImporteConDto1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.DtoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Dto' de la tabla 'VistaDetallePreparacionArticulosCompuestosU"& _ 
                            "bic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.DtoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dto2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.Dto2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Dto2' de la tabla 'VistaDetallePreparacionArticulosCompuest"& _ 
                            "osUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.Dto2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTipoIva() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.NTipoIvaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NTipoIva' de la tabla 'VistaDetallePreparacionArticulosCompues"& _ 
                            "tosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.NTipoIvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NombreTipoIva() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.NombreTipoIvaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreTipoIva' de la tabla 'VistaDetallePreparacionArticulosC"& _ 
                            "ompuestosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.NombreTipoIvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodBarras() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.CodBarrasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodBarras' de la tabla 'VistaDetallePreparacionArticulosCompue"& _ 
                            "stosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.CodBarrasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodBarras2() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.CodBarras2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodBarras2' de la tabla 'VistaDetallePreparacionArticulosComp"& _ 
                            "uestosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.CodBarras2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferenciaCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.ReferenciaClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ReferenciaCliente' de la tabla 'VistaDetallePreparacionArticu"& _ 
                            "losCompuestosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.ReferenciaClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodBarrasCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.CodBarrasClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodBarrasCliente' de la tabla 'VistaDetallePreparacionArticul"& _ 
                            "osCompuestosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.CodBarrasClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferenciaProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.ReferenciaProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ReferenciaProveedor' de la tabla 'VistaDetallePreparacionArti"& _ 
                            "culosCompuestosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.ReferenciaProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodBarrasProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.CodBarrasProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodBarrasProveedor' de la tabla 'VistaDetallePreparacionArtic"& _ 
                            "ulosCompuestosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.CodBarrasProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMedida() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.NMedidaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NMedida' de la tabla 'VistaDetallePreparacionArticulosCompues"& _ 
                            "tosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.NMedidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantidadMedida() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.CantidadMedidaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CantidadMedida' de la tabla 'VistaDetallePreparacionArticulos"& _ 
                            "CompuestosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.CantidadMedidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PorcentajeComision() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.PorcentajeComisionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PorcentajeComision' de la tabla 'VistaDetallePreparacionArtic"& _ 
                            "ulosCompuestosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.PorcentajeComisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValorComision() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.ValorComisionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ValorComision' de la tabla 'VistaDetallePreparacionArticulosC"& _ 
                            "ompuestosUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosCompuestosUbic.ValorComisionColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
