Option Strict Off
Option Explicit On

Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    Partial Public Class FTMateriasPrimasEtiquetasRow
        Inherits Global.System.Data.DataRow
        
        Private tableFTMateriasPrimasEtiquetas As FTMateriasPrimasEtiquetasDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo7() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo7' de la tabla 'FTMateriasPrimasEtiquetas' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo7Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo8() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo8' de la tabla 'FTMateriasPrimasEtiquetas' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo8Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo9() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo9' de la tabla 'FTMateriasPrimasEtiquetas' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo9Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo10() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo10' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo10Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo11() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo11' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo11Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo12() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo12' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo12Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo13() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo13' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo13Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo14() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo14Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo14' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo14Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo15() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo15Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo15' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo15Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo16() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo16Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo16' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo16Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo17() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo17Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo17' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo17Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo18() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo18Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo18' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo18Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo19() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo19Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo19' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo19Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo20() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo20Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo20' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo20Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo21() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo21Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo21' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo21Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo22() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo22Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo22' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo22Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo23() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo23Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo23' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo23Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo24() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo24Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo24' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo24Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo25() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo25Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo25' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo25Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo26() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo26Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo26' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo26Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo27() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo27Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo27' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo27Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo28() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo28Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo28' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo28Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo29() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo29Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo29' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo29Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo30() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo30Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo30' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo30Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo31() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo31Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo31' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo31Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo32() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo32Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo32' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo33() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo33Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo33' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo33Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo34() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo34Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo34' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo34Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo35() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo35Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo35' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo35Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo36() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo36Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo36' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo36Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo37() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo37Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo37' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo37Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo38() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo38Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo38' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo38Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo39() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo39Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo39' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo39Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo40() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo40Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo40' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo40Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo41() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo41Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo41' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo41Column) = value
            End Set
        End Property
        
    End Class
    
End Class
