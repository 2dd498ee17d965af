Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
        Partial Public Class FTMateriasPrimasEtiquetasRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo77() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo77Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo77' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo77Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo78() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo78Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo78' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo78Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo79() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo79Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo79' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo79Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo80() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo80Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo80' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo80Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo81() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo81Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo81' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo81Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo82() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo82Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo82' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo82Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo83() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo83Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo83' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo83Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo84() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo84Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo84' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo84Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo85() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo85Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo85' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo85Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo86() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo86Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo86' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo86Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo87() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo87Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo87' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo87Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo88() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo88Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo88' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo88Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo89() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo89Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo89' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo89Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo90() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo90Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo90' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo90Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo91() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo91Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo91' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo91Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo92() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo92Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo92' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo92Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo93() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo93Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo93' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo93Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo94() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo94Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo94' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo94Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo95() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo95Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo95' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo95Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo96() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo96Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo96' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo96Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo97() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo97Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo97' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo97Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo98() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo98Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo98' de la tabla 'FTMateriasPrimasEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo98Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo99() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo99Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo99' de la tabla 'FTMateriasPrimasEtiquetas' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo99Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo100() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTMateriasPrimasEtiquetas.Campo100Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo100' de la tabla 'FTMateriasPrimasEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTMateriasPrimasEtiquetas.Campo100Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNMateriaPrimaNull() As Boolean
            Return Me.IsNull(Me.tableFTMateriasPrimasEtiquetas.NMateriaPrimaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNMateriaPrimaNull()
            Me(Me.tableFTMateriasPrimasEtiquetas.NMateriaPrimaColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo1Null() As Boolean
            Return Me.IsNull(Me.tableFTMateriasPrimasEtiquetas.Campo1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo1Null()
            Me(Me.tableFTMateriasPrimasEtiquetas.Campo1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo2Null() As Boolean
            Return Me.IsNull(Me.tableFTMateriasPrimasEtiquetas.Campo2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo2Null()
            Me(Me.tableFTMateriasPrimasEtiquetas.Campo2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo3Null() As Boolean
            Return Me.IsNull(Me.tableFTMateriasPrimasEtiquetas.Campo3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo3Null()
            Me(Me.tableFTMateriasPrimasEtiquetas.Campo3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo4Null() As Boolean
            Return Me.IsNull(Me.tableFTMateriasPrimasEtiquetas.Campo4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo4Null()
            Me(Me.tableFTMateriasPrimasEtiquetas.Campo4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo5Null() As Boolean
            Return Me.IsNull(Me.tableFTMateriasPrimasEtiquetas.Campo5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo5Null()
            Me(Me.tableFTMateriasPrimasEtiquetas.Campo5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo6Null() As Boolean
            Return Me.IsNull(Me.tableFTMateriasPrimasEtiquetas.Campo6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo6Null()
            Me(Me.tableFTMateriasPrimasEtiquetas.Campo6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo7Null() As Boolean
            Return Me.IsNull(Me.tableFTMateriasPrimasEtiquetas.Campo7Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo7Null()
            Me(Me.tableFTMateriasPrimasEtiquetas.Campo7Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo8Null() As Boolean
            Return Me.IsNull(Me.tableFTMateriasPrimasEtiquetas.Campo8Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo8Null()
            Me(Me.tableFTMateriasPrimasEtiquetas.Campo8Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo9Null() As Boolean
            Return Me.IsNull(Me.tableFTMateriasPrimasEtiquetas.Campo9Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo9Null()
            Me(Me.tableFTMateriasPrimasEtiquetas.Campo9Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo10Null() As Boolean
            Return Me.IsNull(Me.tableFTMateriasPrimasEtiquetas.Campo10Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo10Null()
            Me(Me.tableFTMateriasPrimasEtiquetas.Campo10Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo11Null() As Boolean
            Return Me.IsNull(Me.tableFTMateriasPrimasEtiquetas.Campo11Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo11Null()
            Me(Me.tableFTMateriasPrimasEtiquetas.Campo11Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo12Null() As Boolean
            Return Me.IsNull(Me.tableFTMateriasPrimasEtiquetas.Campo12Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo12Null()
            Me(Me.tableFTMateriasPrimasEtiquetas.Campo12Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo13Null() As Boolean
            Return Me.IsNull(Me.tableFTMateriasPrimasEtiquetas.Campo13Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo13Null()
            Me(Me.tableFTMateriasPrimasEtiquetas.Campo13Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
