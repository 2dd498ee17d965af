Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ColaImpresionEtiquetasMateriasPrimasArticuloDataTable
        Inherits Global.System.Data.TypedTableBase(Of ColaImpresionEtiquetasMateriasPrimasArticuloRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewColaImpresionEtiquetasMateriasPrimasArticuloRow() As ColaImpresionEtiquetasMateriasPrimasArticuloRow
            Return CType(Me.NewRow,ColaImpresionEtiquetasMateriasPrimasArticuloRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ColaImpresionEtiquetasMateriasPrimasArticuloRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ColaImpresionEtiquetasMateriasPrimasArticuloRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.ColaImpresionEtiquetasMateriasPrimasArticuloRowChangedEvent) Is Nothing) Then
                RaiseEvent ColaImpresionEtiquetasMateriasPrimasArticuloRowChanged(Me, New ColaImpresionEtiquetasMateriasPrimasArticuloRowChangeEvent(CType(e.Row,ColaImpresionEtiquetasMateriasPrimasArticuloRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.ColaImpresionEtiquetasMateriasPrimasArticuloRowChangingEvent) Is Nothing) Then
                RaiseEvent ColaImpresionEtiquetasMateriasPrimasArticuloRowChanging(Me, New ColaImpresionEtiquetasMateriasPrimasArticuloRowChangeEvent(CType(e.Row,ColaImpresionEtiquetasMateriasPrimasArticuloRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.ColaImpresionEtiquetasMateriasPrimasArticuloRowDeletedEvent) Is Nothing) Then
                RaiseEvent ColaImpresionEtiquetasMateriasPrimasArticuloRowDeleted(Me, New ColaImpresionEtiquetasMateriasPrimasArticuloRowChangeEvent(CType(e.Row,ColaImpresionEtiquetasMateriasPrimasArticuloRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.ColaImpresionEtiquetasMateriasPrimasArticuloRowDeletingEvent) Is Nothing) Then
                RaiseEvent ColaImpresionEtiquetasMateriasPrimasArticuloRowDeleting(Me, New ColaImpresionEtiquetasMateriasPrimasArticuloRowChangeEvent(CType(e.Row,ColaImpresionEtiquetasMateriasPrimasArticuloRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveColaImpresionEtiquetasMateriasPrimasArticuloRow(ByVal row As ColaImpresionEtiquetasMateriasPrimasArticuloRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsAplicacion = New dsAplicacion()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "ColaImpresionEtiquetasMateriasPrimasArticuloDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class FTMateriasPrimasEtiquetasDataTable
        Inherits Global.System.Data.TypedTableBase(Of FTMateriasPrimasEtiquetasRow)
        
        Private columnNMateriaPrima As Global.System.Data.DataColumn
        
        Private columnCampo1 As Global.System.Data.DataColumn
        
        Private columnCampo2 As Global.System.Data.DataColumn
        
        Private columnCampo3 As Global.System.Data.DataColumn
        
        Private columnCampo4 As Global.System.Data.DataColumn
        
        Private columnCampo5 As Global.System.Data.DataColumn
        
        Private columnCampo6 As Global.System.Data.DataColumn
        
        Private columnCampo7 As Global.System.Data.DataColumn
        
        Private columnCampo8 As Global.System.Data.DataColumn
        
        Private columnCampo9 As Global.System.Data.DataColumn
        
        Private columnCampo10 As Global.System.Data.DataColumn
        
        Private columnCampo11 As Global.System.Data.DataColumn
        
        Private columnCampo12 As Global.System.Data.DataColumn
        
        Private columnCampo13 As Global.System.Data.DataColumn
        
        Private columnCampo14 As Global.System.Data.DataColumn
        
        Private columnCampo15 As Global.System.Data.DataColumn
        
        Private columnCampo16 As Global.System.Data.DataColumn
        
        Private columnCampo17 As Global.System.Data.DataColumn
        
        Private columnCampo18 As Global.System.Data.DataColumn
        
        Private columnCampo19 As Global.System.Data.DataColumn
        
        Private columnCampo20 As Global.System.Data.DataColumn
        
        Private columnCampo21 As Global.System.Data.DataColumn
        
        Private columnCampo22 As Global.System.Data.DataColumn
        
        Private columnCampo23 As Global.System.Data.DataColumn
        
        Private columnCampo24 As Global.System.Data.DataColumn
        
        Private columnCampo25 As Global.System.Data.DataColumn
        
        Private columnCampo26 As Global.System.Data.DataColumn
        
        Private columnCampo27 As Global.System.Data.DataColumn
        
        Private columnCampo28 As Global.System.Data.DataColumn
        
        Private columnCampo29 As Global.System.Data.DataColumn
        
        Private columnCampo30 As Global.System.Data.DataColumn
        
        Private columnCampo31 As Global.System.Data.DataColumn
        
        Private columnCampo32 As Global.System.Data.DataColumn
        
        Private columnCampo33 As Global.System.Data.DataColumn
        
        Private columnCampo34 As Global.System.Data.DataColumn
        
        Private columnCampo35 As Global.System.Data.DataColumn
        
        Private columnCampo36 As Global.System.Data.DataColumn
        
        Private columnCampo37 As Global.System.Data.DataColumn
        
        Private columnCampo38 As Global.System.Data.DataColumn
        
        Private columnCampo39 As Global.System.Data.DataColumn
        
        Private columnCampo40 As Global.System.Data.DataColumn
        
        Private columnCampo41 As Global.System.Data.DataColumn
        
        Private columnCampo42 As Global.System.Data.DataColumn
        
        Private columnCampo43 As Global.System.Data.DataColumn
        
        Private columnCampo44 As Global.System.Data.DataColumn
        
        Private columnCampo45 As Global.System.Data.DataColumn
        
        Private columnCampo46 As Global.System.Data.DataColumn
        
        Private columnCampo47 As Global.System.Data.DataColumn
        
        Private columnCampo48 As Global.System.Data.DataColumn
        
        Private columnCampo49 As Global.System.Data.DataColumn
        
        Private columnCampo50 As Global.System.Data.DataColumn
        
        Private columnCampo51 As Global.System.Data.DataColumn
        
        Private columnCampo52 As Global.System.Data.DataColumn
        
        Private columnCampo53 As Global.System.Data.DataColumn
        
        Private columnCampo54 As Global.System.Data.DataColumn
        
        Private columnCampo55 As Global.System.Data.DataColumn
        
        Private columnCampo56 As Global.System.Data.DataColumn
        
        Private columnCampo57 As Global.System.Data.DataColumn
        
        Private columnCampo58 As Global.System.Data.DataColumn
        
        Private columnCampo59 As Global.System.Data.DataColumn
        
        Private columnCampo60 As Global.System.Data.DataColumn
        
        Private columnCampo61 As Global.System.Data.DataColumn
        
        Private columnCampo62 As Global.System.Data.DataColumn
        
        Private columnCampo63 As Global.System.Data.DataColumn
        
        Private columnCampo64 As Global.System.Data.DataColumn
        
        Private columnCampo65 As Global.System.Data.DataColumn
        
        Private columnCampo66 As Global.System.Data.DataColumn
        
        Private columnCampo67 As Global.System.Data.DataColumn
        
        Private columnCampo68 As Global.System.Data.DataColumn
        
        Private columnCampo69 As Global.System.Data.DataColumn
        
        Private columnCampo70 As Global.System.Data.DataColumn
        
        Private columnCampo71 As Global.System.Data.DataColumn
        
        Private columnCampo72 As Global.System.Data.DataColumn
        
        Private columnCampo73 As Global.System.Data.DataColumn
        
        Private columnCampo74 As Global.System.Data.DataColumn
        
        Private columnCampo75 As Global.System.Data.DataColumn
        
        Private columnCampo76 As Global.System.Data.DataColumn
        
        Private columnCampo77 As Global.System.Data.DataColumn
        
        Private columnCampo78 As Global.System.Data.DataColumn
        
        Private columnCampo79 As Global.System.Data.DataColumn
        
        Private columnCampo80 As Global.System.Data.DataColumn
        
        Private columnCampo81 As Global.System.Data.DataColumn
        
        Private columnCampo82 As Global.System.Data.DataColumn
        
        Private columnCampo83 As Global.System.Data.DataColumn
        
        Private columnCampo84 As Global.System.Data.DataColumn
        
        Private columnCampo85 As Global.System.Data.DataColumn
        
        Private columnCampo86 As Global.System.Data.DataColumn
        
        Private columnCampo87 As Global.System.Data.DataColumn
        
        Private columnCampo88 As Global.System.Data.DataColumn
        
        Private columnCampo89 As Global.System.Data.DataColumn
        
        Private columnCampo90 As Global.System.Data.DataColumn
        
        Private columnCampo91 As Global.System.Data.DataColumn
        
        Private columnCampo92 As Global.System.Data.DataColumn
        
        Private columnCampo93 As Global.System.Data.DataColumn
        
        Private columnCampo94 As Global.System.Data.DataColumn
        
        Private columnCampo95 As Global.System.Data.DataColumn
        
        Private columnCampo96 As Global.System.Data.DataColumn
        
        Private columnCampo97 As Global.System.Data.DataColumn
        
        Private columnCampo98 As Global.System.Data.DataColumn
        
        Private columnCampo99 As Global.System.Data.DataColumn
        
        Private columnCampo100 As Global.System.Data.DataColumn
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event FTMateriasPrimasEtiquetasRowChanging As FTMateriasPrimasEtiquetasRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event FTMateriasPrimasEtiquetasRowChanged As FTMateriasPrimasEtiquetasRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event FTMateriasPrimasEtiquetasRowDeleting As FTMateriasPrimasEtiquetasRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event FTMateriasPrimasEtiquetasRowDeleted As FTMateriasPrimasEtiquetasRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "FTMateriasPrimasEtiquetas"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NMateriaPrimaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNMateriaPrima
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo19
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo25
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo26
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo27
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo28
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo29
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo31
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo32
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo33Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo33
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo34Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo34
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo35
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo36Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo36
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo37Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo37
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo38Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo38
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo39Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo39
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo40Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo40
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo41Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo41
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo42Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo42
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo43Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo43
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Campo44Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCampo44
            End Get
        End Property
        
    End Class
    
End Class
