' Typed row classes wrap DataRow so callers read and write the columns of two tables by property
' name instead of by column lookup and Object casts. Each row keeps a reference to its owning
' typed table, and every accessor goes through that table's column objects. That reference has to
' be set before any member runs, which the FTArticulosEtiquetasRow constructor does right after
' the base DataRow is built. String getters convert the stored value with CType and turn a failed
' cast, which is what a DBNull cell produces, into a StrongTypingException. Callers avoid that
' exception by calling the matching Is...Null function first, and they clear a cell with the
' matching Set...Null sub, which stores DBNull.Value.
Option Strict Off
Option Explicit On

Partial Public Class DataSetImp
    Inherits Global.System.Data.DataSet
    
    Partial Public Class OrdenRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Owning typed table whose column objects these methods index by. They dereference it
        ''' directly, so it must refer to this row's OrdenDataTable before any of them are called.
        ''' </summary>
        Private tableOrden As OrdenDataTable
        
        ''' <summary>
        ''' Clears only the NCliente cell. IsClienteNull checks the separate Cliente column, so its
        ''' result does not change because of this call.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNClienteNull()
            ' Writing through the DataColumn indexer takes DataRow's normal edit path, so
            ' ColumnChanging and ColumnChanged fire and an Unchanged row becomes Modified, as with
            ' any other assignment.
            Me(Me.tableOrden.NClienteColumn) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Returns True when the Cliente cell holds DBNull. Make this check before reading Cliente
        ''' through a typed accessor that casts the value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsClienteNull() As Boolean
            Return Me.IsNull(Me.tableOrden.ClienteColumn)
        End Function
        
        ''' <summary>
        ''' After this call IsClienteNull returns True until a non-null value is written to Cliente
        ''' again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetClienteNull()
            Me(Me.tableOrden.ClienteColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class FTArticulosEtiquetasRow
        Inherits Global.System.Data.DataRow
        
        ''' <summary>
        ''' Typed owner table, set once in the constructor. The properties and null helpers below
        ''' take their column objects from it, for example Campo1Column, instead of looking columns
        ''' up by name on each access.
        ''' </summary>
        Private tableFTArticulosEtiquetas As FTArticulosEtiquetasDataTable
        
        ''' <summary>
        ''' Friend, so code outside the assembly cannot call New on this class. DataRowBuilder is
        ''' supplied by the DataTable's row-creation path, so rows of this type are obtained through
        ''' the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            ' The base constructor must run first because it attaches the row to its table, and
            ' Me.Table is only usable after it returns.
            MyBase.New(rb)
            ' CType throws InvalidCastException if the builder's table is some other DataTable
            ' type, so an instance of this class only exists inside an
            ' FTArticulosEtiquetasDataTable.
            Me.tableFTArticulosEtiquetas = CType(Me.Table,FTArticulosEtiquetasDataTable)
        End Sub
        
        ''' <summary>
        ''' Campo1 exposed as a String. The getter reads the cell on every call with no cached copy,
        ''' so it always reflects the latest assignment, including one made by index elsewhere.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo1() As String
            Get
                ' The Try guards only the conversion. Errors raised by the indexer itself, such as
                ' reading a deleted row, are not InvalidCastException and reach the caller
                ' unchanged.
                Try 
                    ' Example: a cell holding "ABC" returns "ABC". A cell holding DBNull makes
                    ' CType raise InvalidCastException, which the Catch below rewraps.
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo1Column),String)
                Catch e As Global.System.InvalidCastException
                    ' The original InvalidCastException is kept as InnerException. The Spanish
                    ' message states that the Campo1 value of table FTArticulosEtiquetas is
                    ' DBNull.
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo1' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                ' Any constraints defined on the column are checked by the DataTable at this
                ' assignment, so a rejected value throws here rather than at a later save.
                Me(Me.tableFTArticulosEtiquetas.Campo1Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Same read and write path as Campo1, bound to Campo2Column. Pair reads with IsCampo2Null
        ''' to avoid the exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo2() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo2Column),String)
                Catch e As Global.System.InvalidCastException
                    ' Only InvalidCastException is converted. A caller that catches
                    ' StrongTypingException still receives other DataRow exceptions as their own
                    ' types.
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo2' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                ' Assigning a String that equals the current value still goes through the indexer,
                ' so the change events fire again.
                Me(Me.tableFTArticulosEtiquetas.Campo2Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Example: after SetCampo3Null, IsCampo3Null returns True and reading Campo3 throws
        ''' StrongTypingException. After Campo3 = "X", the property reads back "X".
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo3() As String
            Get
                Try 
                    ' The indexer with only a column returns the Default version of the value.
                    ' Between BeginEdit and EndEdit that is the proposed value, otherwise the
                    ' current one.
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo3Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo3' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo3Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Campo4 follows the same pattern. Reading a null cell is the only case the getter turns
        ''' into StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo4() As String
            Get
                Try 
                    ' Under Option Strict Off, CType uses Visual Basic conversion rules. A
                    ' non-string cell value that VB can convert is returned as text rather than
                    ' rejected.
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo4Column),String)
                Catch e As Global.System.InvalidCastException
                    ' StrongTypingException lives in System.Data and derives from DataException,
                    ' so handlers for DataException also catch it.
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo4' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo4Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Campo5 behaves like the fields above. Callers that tolerate missing data should test
        ''' IsCampo5Null instead of relying on the exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo5() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo5Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo5' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                ' The setter does no trimming or validation of its own. The String is stored
                ' exactly as given.
                Me(Me.tableFTArticulosEtiquetas.Campo5Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Campo6 accessor over Campo6Column, with the same null-to-exception rule on read.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo6() As String
            Get
                Try 
                    ' The DebuggerNonUserCode attribute on these members makes the debugger step
                    ' over them, so a break on this exception shows up at the caller's line.
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo6Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo6' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo6Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Campo7 accessor. Reading it inside a loop over rows needs a null test per row, because
        ''' any single DBNull cell stops the loop with an exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo7() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo7Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo7' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo7Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Campo8 accessor. Writes go to Campo8Column of the cached table, never to a same-named
        ''' column of another table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo8() As String
            Get
                Try 
                    ' The cast is the only point where a DBNull cell is detected on read. No
                    ' separate null test happens before it.
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo8Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo8' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo8Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Campo9 accessor, same contract: a String in, a String out, and DBNull on read is
        ''' reported as StrongTypingException.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo9() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo9Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo9' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo9Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Campo10 accessor. The exception message names Campo10 explicitly, which identifies the
        ''' failing column when several fields are read in sequence.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo10() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo10Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo10' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo10Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Campo11 accessor over Campo11Column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo11() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo11Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo11' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo11Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Campo12 accessor. Its null state is queried with IsCampo12Null and cleared with
        ''' SetCampo12Null below.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo12() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo12Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo12' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo12Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Campo13 accessor. A write while the row is detached or unchanged is recorded by the
        ''' DataRow like any other column edit.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Campo13() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.Campo13Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Campo13' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.Campo13Column) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Campo14 accessor, read and written through Campo14Column of the owner table.
        ''' </summary>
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
        
        ''' <summary>
        ''' Campo15 accessor. This is the highest-numbered field paired with IsCampo15Null below.
        ''' </summary>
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
        
        ''' <summary>
        ''' Campo16 accessor. Reading a DBNull cell raises StrongTypingException, and a null test
        ''' can be done by calling IsNull on the row with Campo16Column.
        ''' </summary>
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
        
        ''' <summary>
        ''' Campo17 accessor, following the same read conversion and write path as the other fields.
        ''' </summary>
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
        
        ''' <summary>
        ''' Campo18 accessor. A caller can clear it by assigning DBNull.Value through the row's
        ''' indexer with Campo18Column.
        ''' </summary>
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
        
        ''' <summary>
        ''' Campo19 accessor over Campo19Column.
        ''' </summary>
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
        
        ''' <summary>
        ''' Campo20 accessor, the last of the numbered fields, with the same exception wrapping on a
        ''' null read.
        ''' </summary>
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
        
        ''' <summary>
        ''' nArticulo exposed as a String. The getter returns whatever text the cell holds, with no
        ''' parsing or padding.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nArticulo() As String
            Get
                Try 
                    ' Example: a cell holding "000123" comes back as "000123", with leading zeros
                    ' kept, because the value is converted to String and not to a number.
                    Return CType(Me(Me.tableFTArticulosEtiquetas.nArticuloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'nArticulo' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.nArticuloColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Talla accessor. The value is returned and stored as text exactly as held in TallaColumn.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Talla() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.TallaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Talla' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.TallaColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Color accessor. It follows the same rule: a DBNull cell makes the getter throw
        ''' StrongTypingException naming Color.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Color() As String
            Get
                Try 
                    Return CType(Me(Me.tableFTArticulosEtiquetas.ColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Color' de la tabla 'FTArticulosEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableFTArticulosEtiquetas.ColorColumn) = value
            End Set
        End Property
        
        ''' <summary>
        ''' Returns True when Campo1 holds DBNull. Reading Campo1 only when this is False never
        ''' triggers the getter's exception.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo1Null() As Boolean
            Return Me.IsNull(Me.tableFTArticulosEtiquetas.Campo1Column)
        End Function
        
        ''' <summary>
        ''' Stores DBNull.Value in Campo1. After this, the Campo1 getter throws until a String is
        ''' assigned again.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo1Null()
            Me(Me.tableFTArticulosEtiquetas.Campo1Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Campo2, based on DataRow.IsNull with the cached column object.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo2Null() As Boolean
            Return Me.IsNull(Me.tableFTArticulosEtiquetas.Campo2Column)
        End Function
        
        ''' <summary>
        ''' Clears Campo2. This is the way to make the cell null through the typed API, since the
        ''' property setter accepts only a String.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo2Null()
            Me(Me.tableFTArticulosEtiquetas.Campo2Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Campo3. It reads the Default version, so during an edit it reports on the
        ''' proposed value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo3Null() As Boolean
            Return Me.IsNull(Me.tableFTArticulosEtiquetas.Campo3Column)
        End Function
        
        ''' <summary>
        ''' Clears Campo3 through the same indexer path as the setter, so row state and change
        ''' events are updated in the same way.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo3Null()
            Me(Me.tableFTArticulosEtiquetas.Campo3Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Campo4.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo4Null() As Boolean
            Return Me.IsNull(Me.tableFTArticulosEtiquetas.Campo4Column)
        End Function
        
        ''' <summary>
        ''' Clears Campo4 by storing DBNull.Value.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo4Null()
            Me(Me.tableFTArticulosEtiquetas.Campo4Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Campo5. It does not throw for a null cell, unlike the Campo5 getter.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo5Null() As Boolean
            Return Me.IsNull(Me.tableFTArticulosEtiquetas.Campo5Column)
        End Function
        
        ''' <summary>
        ''' Clears Campo5. Clearing a cell that is already null still goes through the indexer and
        ''' raises the change events.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo5Null()
            Me(Me.tableFTArticulosEtiquetas.Campo5Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Campo6.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo6Null() As Boolean
            Return Me.IsNull(Me.tableFTArticulosEtiquetas.Campo6Column)
        End Function
        
        ''' <summary>
        ''' Clears Campo6.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo6Null()
            Me(Me.tableFTArticulosEtiquetas.Campo6Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Campo7. Check it for each row before reading Campo7 in a loop.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo7Null() As Boolean
            Return Me.IsNull(Me.tableFTArticulosEtiquetas.Campo7Column)
        End Function
        
        ''' <summary>
        ''' Clears Campo7.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo7Null()
            Me(Me.tableFTArticulosEtiquetas.Campo7Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Campo8.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo8Null() As Boolean
            Return Me.IsNull(Me.tableFTArticulosEtiquetas.Campo8Column)
        End Function
        
        ''' <summary>
        ''' Clears Campo8 on this row only. Other rows of the table are untouched.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo8Null()
            Me(Me.tableFTArticulosEtiquetas.Campo8Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Campo9.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo9Null() As Boolean
            Return Me.IsNull(Me.tableFTArticulosEtiquetas.Campo9Column)
        End Function
        
        ''' <summary>
        ''' Clears Campo9.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo9Null()
            Me(Me.tableFTArticulosEtiquetas.Campo9Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Campo10.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo10Null() As Boolean
            Return Me.IsNull(Me.tableFTArticulosEtiquetas.Campo10Column)
        End Function
        
        ''' <summary>
        ''' Clears Campo10.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo10Null()
            Me(Me.tableFTArticulosEtiquetas.Campo10Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Campo11.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo11Null() As Boolean
            Return Me.IsNull(Me.tableFTArticulosEtiquetas.Campo11Column)
        End Function
        
        ''' <summary>
        ''' Clears Campo11.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo11Null()
            Me(Me.tableFTArticulosEtiquetas.Campo11Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Campo12.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo12Null() As Boolean
            Return Me.IsNull(Me.tableFTArticulosEtiquetas.Campo12Column)
        End Function
        
        ''' <summary>
        ''' Clears Campo12.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo12Null()
            Me(Me.tableFTArticulosEtiquetas.Campo12Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Campo13.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo13Null() As Boolean
            Return Me.IsNull(Me.tableFTArticulosEtiquetas.Campo13Column)
        End Function
        
        ''' <summary>
        ''' Clears Campo13.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo13Null()
            Me(Me.tableFTArticulosEtiquetas.Campo13Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Campo14.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo14Null() As Boolean
            Return Me.IsNull(Me.tableFTArticulosEtiquetas.Campo14Column)
        End Function
        
        ''' <summary>
        ''' Clears Campo14.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCampo14Null()
            Me(Me.tableFTArticulosEtiquetas.Campo14Column) = Global.System.Convert.DBNull
        End Sub
        
        ''' <summary>
        ''' Null test for Campo15. It returns True exactly when reading Campo15 would raise
        ''' StrongTypingException because the cell holds DBNull.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCampo15Null() As Boolean
            Return Me.IsNull(Me.tableFTArticulosEtiquetas.Campo15Column)
        End Function
        
    End Class
    
End Class
