Option Strict Off
Option Explicit On

Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VistaDetallePreparacionArticulosBaseUbicRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PorcentajeComision() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.PorcentajeComisionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PorcentajeComision' de la tabla 'VistaDetallePreparacionArticu"& _ 
                            "losBaseUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.PorcentajeComisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ValorComision() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.ValorComisionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ValorComision' de la tabla 'VistaDetallePreparacionArticulosBa"& _ 
                            "seUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.ValorComisionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.NClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NCliente' de la tabla 'VistaDetallePreparacionArticulosBaseU"& _ 
                            "bic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.NClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NombreCliente() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.NombreClienteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreCliente' de la tabla 'VistaDetallePreparacionArticulos"& _ 
                            "BaseUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.NombreClienteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Indice() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.IndiceColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Indice' de la tabla 'VistaDetallePreparacionArticulosBaseUbi"& _ 
                            "c' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.IndiceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Ubicacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.UbicacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Ubicacion' de la tabla 'VistaDetallePreparacionArticulosBase"& _ 
                            "Ubic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.UbicacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NAlmacen() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.NAlmacenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NAlmacen' de la tabla 'VistaDetallePreparacionArticulosBaseU"& _ 
                            "bic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.NAlmacenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NombreAlmacen() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.NombreAlmacenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreAlmacen' de la tabla 'VistaDetallePreparacionArticulos"& _ 
                            "BaseUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.NombreAlmacenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NPasillo() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.NPasilloColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NPasillo' de la tabla 'VistaDetallePreparacionArticulosBaseU"& _ 
                            "bic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.NPasilloColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Hilera() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.HileraColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Hilera' de la tabla 'VistaDetallePreparacionArticulosBaseUb"& _ 
                            "ic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.HileraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Altura() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.AlturaColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Altura' de la tabla 'VistaDetallePreparacionArticulosBaseUbi"& _ 
                            "c' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.AlturaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Bloqueo() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.BloqueoColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Bloqueo' de la tabla 'VistaDetallePreparacionArticulosBase"& _ 
                            "Ubic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.BloqueoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantidadPrepararUbicacion() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.CantidadPrepararUbicacionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CantidadPrepararUbicacion' de la tabla 'VistaDetallePrepara"& _ 
                            "cionArticulosBaseUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.CantidadPrepararUbicacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantidadPreparadaUbicacion() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.CantidadPreparadaUbicacionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CantidadPreparadaUbicacion' de la tabla 'VistaDetallePrepar"& _ 
                            "acionArticulosBaseUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.CantidadPreparadaUbicacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CantidadConfirmadaUbicacion() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.CantidadConfirmadaUbicacionColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'CantidadConfirmadaUbicacion' de la tabla 'VistaDetallePrepar"& _ 
                            "acionArticulosBaseUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.CantidadConfirmadaUbicacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NMotivoDevolucion() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.NMotivoDevolucionColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NMotivoDevolucion' de la tabla 'VistaDetallePreparacionArticu"& _ 
                            "losBaseUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.NMotivoDevolucionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ReferenciaMotivoDevolucion() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.ReferenciaMotivoDevolucionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ReferenciaMotivoDevolucion' de la tabla 'VistaDetallePrepara"& _ 
                            "cionArticulosBaseUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.ReferenciaMotivoDevolucionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NombreMotivoDevolucion() As String
            Get
                Try 
                    Return CType(Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.NombreMotivoDevolucionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreMotivoDevolucion' de la tabla 'VistaDetallePreparacio"& _ 
                            "nArticulosBaseUbic' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.NombreMotivoDevolucionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNConceptoNull() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.NConceptoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNConceptoNull()
            Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.NConceptoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNArticuloNull() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.NArticuloColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNArticuloNull()
            Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.NArticuloColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReferenciaNull() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.ReferenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReferenciaNull()
            Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.ReferenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsConceptoNull() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.ConceptoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetConceptoNull()
            Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.ConceptoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsTallaNull() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.TallaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetTallaNull()
            Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.TallaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsColorNull() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.ColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetColorNull()
            Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.ColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCantidadPrepararNull() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.CantidadPrepararColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCantidadPrepararNull()
            Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.CantidadPrepararColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCantidadPreparadaNull() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.CantidadPreparadaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCantidadPreparadaNull()
            Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.CantidadPreparadaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPrecioNull() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.PrecioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPrecioNull()
            Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.PrecioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsImporteNull() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.ImporteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetImporteNull()
            Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.ImporteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsImporteConDto1Null() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.ImporteConDto1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetImporteConDto1Null()
            Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.ImporteConDto1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDtoNull() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.DtoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDtoNull()
            Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.DtoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsDto2Null() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.Dto2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetDto2Null()
            Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.Dto2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNTipoIvaNull() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.NTipoIvaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNTipoIvaNull()
            Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.NTipoIvaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNombreTipoIvaNull() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.NombreTipoIvaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNombreTipoIvaNull()
            Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.NombreTipoIvaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCodBarrasNull() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.CodBarrasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCodBarrasNull()
            Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.CodBarrasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCodBarras2Null() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.CodBarras2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCodBarras2Null()
            Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.CodBarras2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReferenciaClienteNull() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.ReferenciaClienteColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReferenciaClienteNull()
            Me(Me.tableVistaDetallePreparacionArticulosBaseUbic.ReferenciaClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCodBarrasClienteNull() As Boolean
            Return Me.IsNull(Me.tableVistaDetallePreparacionArticulosBaseUbic.CodBarrasClienteColumn)
        End Function
        
    End Class
    
End Class
