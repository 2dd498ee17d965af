Option Strict Off
Option Explicit On

Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DetalleEstadosArticulosAlbaranExternoRow
        Inherits Global.System.Data.DataRow
        
        Private tableDetalleEstadosArticulosAlbaranExterno As DetalleEstadosArticulosAlbaranExternoDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsColorNull() As Boolean
            Return Me.IsNull(Me.tableDetalleEstadosArticulosAlbaranExterno.ColorColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetColorNull()
            Me(Me.tableDetalleEstadosArticulosAlbaranExterno.ColorColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCantidadNull() As Boolean
            Return Me.IsNull(Me.tableDetalleEstadosArticulosAlbaranExterno.CantidadColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCantidadNull()
            Me(Me.tableDetalleEstadosArticulosAlbaranExterno.CantidadColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    Partial Public Class DetalleObjetivosVentasRepresentantesRow
        Inherits Global.System.Data.DataRow
        
        Private tableDetalleObjetivosVentasRepresentantes As DetalleObjetivosVentasRepresentantesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDetalleObjetivosVentasRepresentantes = CType(Me.Table,DetalleObjetivosVentasRepresentantesDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NElemento() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.NElementoColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NElemento' de la tabla 'DetalleObjetivosVentasRepresenta"& _ 
                            "ntes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.NElementoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Referencia() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.ReferenciaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Referencia' de la tabla 'DetalleObjetivosVentasRepresenta"& _ 
                            "ntes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.ReferenciaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.NombreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Nombre' de la tabla 'DetalleObjetivosVentasRepresentantes'"& _ 
                            " es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.NombreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Enero() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.EneroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Enero' de la tabla 'DetalleObjetivosVentasRepresentantes' "& _ 
                            "es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.EneroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EneroPorc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.EneroPorcColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'EneroPorc' de la tabla 'DetalleObjetivosVentasRepresentant"& _ 
                            "es' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.EneroPorcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Febrero() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.FebreroColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Febrero' de la tabla 'DetalleObjetivosVentasRepresentantes'"& _ 
                            " es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.FebreroColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property FebreroPorc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.FebreroPorcColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'FebreroPorc' de la tabla 'DetalleObjetivosVentasRepresent"& _ 
                            "antes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.FebreroPorcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Marzo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.MarzoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Marzo' de la tabla 'DetalleObjetivosVentasRepresentantes' "& _ 
                            "es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.MarzoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MarzoPorc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.MarzoPorcColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MarzoPorc' de la tabla 'DetalleObjetivosVentasRepresentant"& _ 
                            "es' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.MarzoPorcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Abril() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.AbrilColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Abril' de la tabla 'DetalleObjetivosVentasRepresentantes' "& _ 
                            "es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.AbrilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AbrilPorc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.AbrilPorcColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'AbrilPorc' de la tabla 'DetalleObjetivosVentasRepresentantes"& _ 
                            "' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.AbrilPorcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Mayo() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.MayoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Mayo' de la tabla 'DetalleObjetivosVentasRepresentantes' "& _ 
                            "es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.MayoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MayoPorc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.MayoPorcColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MayoPorc' de la tabla 'DetalleObjetivosVentasRepresentante"& _ 
                            "s' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.MayoPorcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Junio() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.JunioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Junio' de la tabla 'DetalleObjetivosVentasRepresentantes' "& _ 
                            "es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.JunioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JunioPorc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.JunioPorcColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'JunioPorc' de la tabla 'DetalleObjetivosVentasRepresentante"& _ 
                            "s' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.JunioPorcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Julio() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.JulioColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Julio' de la tabla 'DetalleObjetivosVentasRepresentantes' "& _ 
                            "es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.JulioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property JulioPorc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.JulioPorcColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'JulioPorc' de la tabla 'DetalleObjetivosVentasRepresentante"& _ 
                            "s' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.JulioPorcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Agosto() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.AgostoColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Agosto' de la tabla 'DetalleObjetivosVentasRepresentantes' "& _ 
                            "es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.AgostoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AgostoPorc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.AgostoPorcColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'AgostoPorc' de la tabla 'DetalleObjetivosVentasRepresentant"& _ 
                            "es' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.AgostoPorcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Septiembre() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.SeptiembreColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Septiembre' de la tabla 'DetalleObjetivosVentasRepresentant"& _ 
                            "es' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.SeptiembreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SeptiembrePorc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.SeptiembrePorcColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SeptiembrePorc' de la tabla 'DetalleObjetivosVentasRepresen"& _ 
                            "tantes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.SeptiembrePorcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Octubre() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.OctubreColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Octubre' de la tabla 'DetalleObjetivosVentasRepresentantes'"& _ 
                            " es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.OctubreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OctubrePorc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.OctubrePorcColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'OctubrePorc' de la tabla 'DetalleObjetivosVentasRepresenta"& _ 
                            "ntes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.OctubrePorcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Noviembre() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.NoviembreColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Noviembre' de la tabla 'DetalleObjetivosVentasRepresentante"& _ 
                            "s' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.NoviembreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NoviembrePorc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.NoviembrePorcColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NoviembrePorc' de la tabla 'DetalleObjetivosVentasRepresent"& _ 
                            "antes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.NoviembrePorcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Diciembre() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.DiciembreColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Diciembre' de la tabla 'DetalleObjetivosVentasRepresentante"& _ 
                            "s' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.DiciembreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DiciembrePorc() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.DiciembrePorcColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'DiciembrePorc' de la tabla 'DetalleObjetivosVentasRepresent"& _ 
                            "antes' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.DiciembrePorcColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Totales() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tableDetalleObjetivosVentasRepresentantes.TotalesColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Totales' de la tabla 'DetalleObjetivosVentasRepresentantes"& _ 
                            "' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDetalleObjetivosVentasRepresentantes.TotalesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNElementoNull() As Boolean
            Return Me.IsNull(Me.tableDetalleObjetivosVentasRepresentantes.NElementoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNElementoNull()
            Me(Me.tableDetalleObjetivosVentasRepresentantes.NElementoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsReferenciaNull() As Boolean
            Return Me.IsNull(Me.tableDetalleObjetivosVentasRepresentantes.ReferenciaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetReferenciaNull()
            Me(Me.tableDetalleObjetivosVentasRepresentantes.ReferenciaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNombreNull() As Boolean
            Return Me.IsNull(Me.tableDetalleObjetivosVentasRepresentantes.NombreColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNombreNull()
            Me(Me.tableDetalleObjetivosVentasRepresentantes.NombreColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEneroNull() As Boolean
            Return Me.IsNull(Me.tableDetalleObjetivosVentasRepresentantes.EneroColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetEneroNull()
            Me(Me.tableDetalleObjetivosVentasRepresentantes.EneroColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsEneroPorcNull() As Boolean
            Return Me.IsNull(Me.tableDetalleObjetivosVentasRepresentantes.EneroPorcColumn)
        End Function
        
    End Class
    
End Class
