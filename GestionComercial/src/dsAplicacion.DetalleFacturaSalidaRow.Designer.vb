Option Strict Off
Option Explicit On

Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DetalleAlbaranSalidaRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReferenciaMotivoDevolucionNull()
            Me(Me.tableDetalleAlbaranSalida.ReferenciaMotivoDevolucionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNombreMotivoDevolucionNull() As Boolean
            Return Me.IsNull(Me.tableDetalleAlbaranSalida.NombreMotivoDevolucionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNombreMotivoDevolucionNull()
            Me(Me.tableDetalleAlbaranSalida.NombreMotivoDevolucionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCosteNull() As Boolean
            Return Me.IsNull(Me.tableDetalleAlbaranSalida.CosteColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCosteNull()
            Me(Me.tableDetalleAlbaranSalida.CosteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPrecioTarifaNull() As Boolean
            Return Me.IsNull(Me.tableDetalleAlbaranSalida.PrecioTarifaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPrecioTarifaNull()
            Me(Me.tableDetalleAlbaranSalida.PrecioTarifaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPrecioOfertaTarifaNull() As Boolean
            Return Me.IsNull(Me.tableDetalleAlbaranSalida.PrecioOfertaTarifaColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPrecioOfertaTarifaNull()
            Me(Me.tableDetalleAlbaranSalida.PrecioOfertaTarifaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOfertaActivaTarifaNull() As Boolean
            Return Me.IsNull(Me.tableDetalleAlbaranSalida.OfertaActivaTarifaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOfertaActivaTarifaNull()
            Me(Me.tableDetalleAlbaranSalida.OfertaActivaTarifaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNLoteNull() As Boolean
            Return Me.IsNull(Me.tableDetalleAlbaranSalida.NLoteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNLoteNull()
            Me(Me.tableDetalleAlbaranSalida.NLoteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class DetalleFacturaSalidaRow
        Inherits Global.System.Data.DataRow
        
        Private tableDetalleFacturaSalida As DetalleFacturaSalidaDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDetalleFacturaSalida = CType(Me.Table,DetalleFacturaSalidaDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NConcepto() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.NConceptoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NConcepto' de la tabla 'DetalleFacturaSalida' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.NConceptoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NArticulo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.NArticuloColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NArticulo' de la tabla 'DetalleFacturaSalida' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.NArticuloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Referencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.ReferenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Referencia' de la tabla 'DetalleFacturaSalida' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.ReferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Concepto() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.ConceptoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Concepto' de la tabla 'DetalleFacturaSalida' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.ConceptoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Talla() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.TallaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Talla' de la tabla 'DetalleFacturaSalida' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.TallaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Color() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.ColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Color' de la tabla 'DetalleFacturaSalida' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.ColorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Cantidad() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.CantidadColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Cantidad' de la tabla 'DetalleFacturaSalida' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.CantidadColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Precio() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.PrecioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Precio' de la tabla 'DetalleFacturaSalida' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.PrecioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Importe() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.ImporteColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Importe' de la tabla 'DetalleFacturaSalida' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.ImporteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ImporteConDto1() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.ImporteConDto1Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ImporteConDto1' de la tabla 'DetalleFacturaSalida' es DBNull." & _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.ImporteConDto1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.DtoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Dto' de la tabla 'DetalleFacturaSalida' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.DtoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Dto2() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.Dto2Column),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Dto2' de la tabla 'DetalleFacturaSalida' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.Dto2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTipoIva() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.NTipoIvaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NTipoIva' de la tabla 'DetalleFacturaSalida' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.NTipoIvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NombreTipoIva() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.NombreTipoIvaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreTipoIva' de la tabla 'DetalleFacturaSalida' es DBNull." & _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.NombreTipoIvaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodBarras() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.CodBarrasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodBarras' de la tabla 'DetalleFacturaSalida' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.CodBarrasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodBarras2() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.CodBarras2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodBarras2' de la tabla 'DetalleFacturaSalida' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.CodBarras2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferenciaCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.ReferenciaClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ReferenciaCliente' de la tabla 'DetalleFacturaSalida' es " & _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.ReferenciaClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodBarrasCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.CodBarrasClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodBarrasCliente' de la tabla 'DetalleFacturaSalida' es D" & _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.CodBarrasClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferenciaProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.ReferenciaProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ReferenciaProveedor' de la tabla 'DetalleFacturaSalida' e" & _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.ReferenciaProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CodBarrasProveedor() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.CodBarrasProveedorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CodBarrasProveedor' de la tabla 'DetalleFacturaSalida' es" & _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.CodBarrasProveedorColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMedida() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.NMedidaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NMedida' de la tabla 'DetalleFacturaSalida' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.NMedidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantidadMedida() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.CantidadMedidaColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CantidadMedida' de la tabla 'DetalleFacturaSalida' es DBN" & _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.CantidadMedidaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PorcentajeComision() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.PorcentajeComisionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PorcentajeComision' de la tabla 'DetalleFacturaSalida' es " & _ 
                            "DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.PorcentajeComisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValorComision() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.ValorComisionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ValorComision' de la tabla 'DetalleFacturaSalida' es DBNu" & _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.ValorComisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.NClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NCliente' de la tabla 'DetalleFacturaSalida' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.NClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NombreCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.NombreClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreCliente' de la tabla 'DetalleFacturaSalida' es DBNul" & _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.NombreClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMotivoDevolucion() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.NMotivoDevolucionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NMotivoDevolucion' de la tabla 'DetalleFacturaSalida' es D" & _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.NMotivoDevolucionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferenciaMotivoDevolucion() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.ReferenciaMotivoDevolucionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ReferenciaMotivoDevolucion' de la tabla 'DetalleFacturaSali" & _ 
                            "da' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.ReferenciaMotivoDevolucionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NombreMotivoDevolucion() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleFacturaSalida.NombreMotivoDevolucionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreMotivoDevolucion' de la tabla 'DetalleFacturaSalida'" & _ 
                            " es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleFacturaSalida.NombreMotivoDevolucionColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
