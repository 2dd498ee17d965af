Option Strict Off
Option Explicit On


Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FTArticulosEtiquetasRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo14() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo14' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo15() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo15' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo16() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo16' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo17() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo17' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo18() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo18' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo19() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo19' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo20() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo20' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo21() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo21' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo22() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo22' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo23() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo23' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo24() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo24' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo25() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo25' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo26() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo26' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo27() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo27' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo28() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo28' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo29() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo29' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo30() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo30' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo31() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo31' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo32() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo32' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo33() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo33' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo34() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo34Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo34' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo35() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo35Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo35' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo36() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo36Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo36' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo36Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo37() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo37Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo37' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo37Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo38() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo38Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo38' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo38Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo39() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo39Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo39' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo39Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo40() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo40Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo40' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo40Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo41() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo41Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo41' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo41Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo42() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo42Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo42' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo42Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo43() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo43Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo43' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo43Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo44() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo44Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo44' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo44Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo45() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo45Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo45' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo45Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo46() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo46Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo46' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo46Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo47() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo47Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo47' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo47Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo48() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo48Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo48' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo48Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo49() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo49Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo49' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo49Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo50() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo50Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo50' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo50Column) = value
            End Set
        End Property
        
    End Class
    
End Class
