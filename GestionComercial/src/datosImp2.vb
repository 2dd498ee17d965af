' Defines a typed DataSet with two tables whose columns all hold strings: Lineas, with columns
' Linea1 to Linea20, and Cabecera, with fifty private column fields. Each table keeps its
' DataColumn objects in private fields. InitClass builds the columns for a fresh table, and
' InitVars looks the fields up again by name after cloning or deserialization, so the fields point
' at the columns that are really in the table. The base DataTable creates typed rows through
' NewRowFromBuilder, and its row notifications are passed on as typed events carrying the row cast
' to its row class. GetTypedTableSchema gives the XML schema used when a table is serialized on
' its own, and it adds the dataset schema to the caller's schema set only when no byte-identical
' copy is already there.
Option Strict Off
Option Explicit On

Partial Public Class datosImp2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class LineasDataTable
        Inherits Global.System.Data.TypedTableBase(Of LineasRow)
        
        ''' <summary>
        ''' Raised from OnRowChanged after the base DataTable has finished its own RowChanged
        ''' handling, so handlers see the row with the change already applied.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LineasRowChanged As LineasRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleting before the deletion takes effect, so handlers can still read
        ''' the row's current values.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LineasRowDeleting As LineasRowChangeEventHandler
        
        ''' <summary>
        ''' Raised from OnRowDeleted once the deletion has been applied; reading current values of a
        ''' deleted row through the row then fails, and only the original version is available.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event LineasRowDeleted As LineasRowChangeEventHandler
        
        ''' <summary>
        ''' Adds a row built beforehand with NewLineasRow. DataRowCollection.Add throws if the row
        ''' already belongs to this or another table, so the same row object can't be added twice.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddLineasRow(ByVal row As LineasRow)
            ' Adding the row fires OnRowChanging and OnRowChanged, so LineasRowChanged reaches
            ' subscribers with the Add action.
            Me.Rows.Add(row)
        End Sub
        
        ''' <summary>
        ''' Builds, fills and adds a row in one call. The parameter in position n goes to column
        ''' Linea n, and the new row is returned already attached to the table.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddLineasRow( _
                    ByVal Linea1 As String,  _
                    ByVal Linea2 As String,  _
                    ByVal Linea3 As String,  _
                    ByVal Linea4 As String,  _
                    ByVal Linea5 As String,  _
                    ByVal Linea6 As String,  _
                    ByVal Linea7 As String,  _
                    ByVal Linea8 As String,  _
                    ByVal Linea9 As String,  _
                    ByVal Linea10 As String,  _
                    ByVal Linea11 As String,  _
                    ByVal Linea12 As String,  _
                    ByVal Linea13 As String,  _
                    ByVal Linea14 As String,  _
                    ByVal Linea15 As String,  _
                    ByVal Linea16 As String,  _
                    ByVal Linea17 As String,  _
                    ByVal Linea18 As String,  _
                    ByVal Linea19 As String,  _
                    ByVal Linea20 As String) As LineasRow
            ' NewRow goes through NewRowFromBuilder, so the cast to LineasRow holds for any row
            ' this table creates.
            Dim rowLineasRow As LineasRow = CType(Me.NewRow,LineasRow)
            ' The array order must match the column ordinals set by InitClass: Linea1 at index 0
            ' through Linea20 at index 19. Reordering either side puts values in the wrong columns
            ' without any error, since every column is a String.
            Dim columnValuesArray() As Object = New Object() {Linea1, Linea2, Linea3, Linea4, Linea5, Linea6, Linea7, Linea8, Linea9, Linea10, Linea11, Linea12, Linea13, Linea14, Linea15, Linea16, Linea17, Linea18, Linea19, Linea20}
            ' The whole ItemArray is set while the row is still detached, so the row enters the
            ' table already holding all twenty values instead of being changed field by field
            ' after it is added.
            rowLineasRow.ItemArray = columnValuesArray
            ' Attaching the row here is what raises the Add notifications, so LineasRowChanged
            ' subscribers see the final values rather than an empty row.
            Me.Rows.Add(rowLineasRow)
            Return rowLineasRow
        End Function
        
        ''' <summary>
        ''' Returns a copy of the table's schema without its rows, typed as LineasDataTable.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone makes its new instance through CreateInstance, which is why casting
            ' the result to LineasDataTable succeeds.
            Dim cln As LineasDataTable = CType(MyBase.Clone,LineasDataTable)
            ' InitVars binds the clone's column fields by name to the clone's own Columns
            ' collection, so its typed accessors read the clone's columns and not those of the
            ' source table.
            cln.InitVars
            Return cln
        End Function
        
        ''' <summary>
        ''' Called by the base class when it needs a new empty instance, for example from Clone, so
        ''' copies keep the derived type and its typed members.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New LineasDataTable()
        End Function
        
        ''' <summary>
        ''' Binds each column field to the column of the same name. A name lookup on
        ''' DataColumnCollection returns Nothing when the name is absent, so a column that was
        ''' renamed or missing leaves its field Nothing without raising an error here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnLinea1 = MyBase.Columns("Linea1")
            Me.columnLinea2 = MyBase.Columns("Linea2")
            Me.columnLinea3 = MyBase.Columns("Linea3")
            Me.columnLinea4 = MyBase.Columns("Linea4")
            Me.columnLinea5 = MyBase.Columns("Linea5")
            Me.columnLinea6 = MyBase.Columns("Linea6")
            Me.columnLinea7 = MyBase.Columns("Linea7")
            Me.columnLinea8 = MyBase.Columns("Linea8")
            Me.columnLinea9 = MyBase.Columns("Linea9")
            Me.columnLinea10 = MyBase.Columns("Linea10")
            Me.columnLinea11 = MyBase.Columns("Linea11")
            Me.columnLinea12 = MyBase.Columns("Linea12")
            Me.columnLinea13 = MyBase.Columns("Linea13")
            Me.columnLinea14 = MyBase.Columns("Linea14")
            Me.columnLinea15 = MyBase.Columns("Linea15")
            Me.columnLinea16 = MyBase.Columns("Linea16")
            Me.columnLinea17 = MyBase.Columns("Linea17")
            Me.columnLinea18 = MyBase.Columns("Linea18")
            Me.columnLinea19 = MyBase.Columns("Linea19")
            Me.columnLinea20 = MyBase.Columns("Linea20")
        End Sub
        
        ''' <summary>
        ''' Creates the twenty String columns and adds them to the table. Because they are added in
        ''' order, Linea1 gets ordinal 0 and Linea20 gets ordinal 19, which the twenty-argument
        ''' AddLineasRow depends on.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            ' MappingType.Element makes each column serialize as a child element of the row's XML
            ' element, not as an attribute. The Nothing argument gives the column no expression,
            ' so it stores plain values.
            Me.columnLinea1 = New Global.System.Data.DataColumn("Linea1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea1)
            Me.columnLinea2 = New Global.System.Data.DataColumn("Linea2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea2)
            Me.columnLinea3 = New Global.System.Data.DataColumn("Linea3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea3)
            Me.columnLinea4 = New Global.System.Data.DataColumn("Linea4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea4)
            Me.columnLinea5 = New Global.System.Data.DataColumn("Linea5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea5)
            Me.columnLinea6 = New Global.System.Data.DataColumn("Linea6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea6)
            Me.columnLinea7 = New Global.System.Data.DataColumn("Linea7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea7)
            Me.columnLinea8 = New Global.System.Data.DataColumn("Linea8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea8)
            Me.columnLinea9 = New Global.System.Data.DataColumn("Linea9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea9)
            Me.columnLinea10 = New Global.System.Data.DataColumn("Linea10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea10)
            Me.columnLinea11 = New Global.System.Data.DataColumn("Linea11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea11)
            Me.columnLinea12 = New Global.System.Data.DataColumn("Linea12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea12)
            Me.columnLinea13 = New Global.System.Data.DataColumn("Linea13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea13)
            Me.columnLinea14 = New Global.System.Data.DataColumn("Linea14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea14)
            Me.columnLinea15 = New Global.System.Data.DataColumn("Linea15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea15)
            Me.columnLinea16 = New Global.System.Data.DataColumn("Linea16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea16)
            Me.columnLinea17 = New Global.System.Data.DataColumn("Linea17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea17)
            Me.columnLinea18 = New Global.System.Data.DataColumn("Linea18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea18)
            Me.columnLinea19 = New Global.System.Data.DataColumn("Linea19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea19)
            Me.columnLinea20 = New Global.System.Data.DataColumn("Linea20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLinea20)
        End Sub
        
        ''' <summary>
        ''' Returns a detached row with this table's columns. It is not part of Rows until it is
        ''' passed to AddLineasRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewLineasRow() As LineasRow
            Return CType(Me.NewRow,LineasRow)
        End Function
        
        ''' <summary>
        ''' Hook that the base NewRow calls to build row objects; returning LineasRow here is what
        ''' makes every row in this table a LineasRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LineasRow(builder)
        End Function
        
        ''' <summary>
        ''' Tells the base class the row type so it can create typed row arrays of LineasRow.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LineasRow)
        End Function
        
        ''' <summary>
        ''' Calls the base implementation first, so the untyped RowChanged event fires before the
        ''' typed one. The action, such as Add or Change, is passed on unchanged.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent LineasRowChanged(Me, New LineasRowChangeEvent(CType(e.Row,LineasRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raises LineasRowChanging before the change is committed. A handler that throws here
        ''' stops the change from being applied.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent LineasRowChanging(Me, New LineasRowChangeEvent(CType(e.Row,LineasRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Raised once the deletion is done; the row is cast to LineasRow like in the other
        ''' handlers.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent LineasRowDeleted(Me, New LineasRowChangeEvent(CType(e.Row,LineasRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Forwards the pre-delete notification so typed subscribers can react before the row is
        ''' marked deleted.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent LineasRowDeleting(Me, New LineasRowChangeEvent(CType(e.Row,LineasRow), e.Action))
        End Sub
        
        ''' <summary>
        ''' Rows.Remove takes the row out of the collection at once instead of marking it Deleted.
        ''' The removal therefore does not show up as a pending deletion in GetChanges for a later
        ''' database update.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveLineasRow(ByVal row As LineasRow)
            Me.Rows.Remove(row)
        End Sub
        
        ''' <summary>
        ''' Builds the XML schema type used when this table is serialized alone. It is a sequence of
        ''' two wildcard elements plus two fixed attributes naming the dataset namespace and the
        ''' table type, and it also makes sure the full dataset schema is in the caller's schema
        ''' set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' The complex type is the return value on every path; only whether dsSchema gets added
            ' to xs differs.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A throwaway datosImp2 instance is created only to read its Namespace and its
            ' serializable schema.
            Dim ds As datosImp2 = New datosImp2()
            ' The first wildcard allows zero or more elements from the XML Schema namespace, which
            ' is where an inline schema appears. Decimal.MaxValue as MaxOccurs stands for
            ' unbounded.
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            ' Lax processing validates wildcard content only when a schema for it is known, and
            ' skips it otherwise.
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            ' The second wildcard takes content in the diffgram namespace, where the row data
            ' travels. MinOccurs of 1 makes it required, and MaxOccurs keeps its default of 1.
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            ' Fixed attributes tie the type to this dataset's namespace and to the table type
            ' name, so readers can match serialized content back to LineasDataTable.
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "LineasDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            ' GetSchemaSerializable returns the dataset schema that is compared against, and
            ' possibly added to, the caller's set.
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The dataset schema is added only when xs has nothing for its target namespace or
            ' when every schema already held under that namespace differs from it. This keeps a
            ' duplicate copy out of the set.
            If xs.Contains(dsSchema.TargetNamespace) Then
                ' Two in-memory buffers: s1 holds the dataset schema's serialized bytes, and s2 is
                ' reused for each candidate schema from xs.
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' dsSchema is written once, outside the loop, because it stays the same for
                    ' every comparison.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        ' Truncating s2 before each write stops bytes from a longer earlier
                        ' candidate from remaining after a shorter one.
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Unequal lengths rule out a match without reading any bytes; only schemas
                        ' of the same serialized length are compared byte by byte.
                        If (s1.Length = s2.Length) Then
                            ' Both streams are rewound because the writes left their positions at
                            ' the end.
                            s1.Position = 0
                            s2.Position = 0
                            
                            ' Advances both streams in step while their bytes are equal. For two
                            ' 100-byte schemas that match fully, s1.Position reaches 100 and the
                            ' loop ends. If the 40th byte differs, the loop stops with Position
                            ' 40, the check below fails, and the next candidate is tried.
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            ' Position at the end means every byte matched, so the set already
                            ' holds an identical schema and the type is returned without adding
                            ' dsSchema.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    ' The Finally runs on the early Return too, so both streams are closed
                    ' whichever way the method exits.
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            ' Reached when the namespace was absent or no candidate matched byte for byte.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class CabeceraDataTable
        Inherits Global.System.Data.TypedTableBase(Of CabeceraRow)
        
        ''' <summary>
        ''' Fifty private fields, columnCabecera1 through columnCabecera50, hold the table's
        ''' DataColumn objects. The constructors fill them through InitClass or InitVars, and the
        ''' CabeceraNColumn properties return them directly.
        ''' </summary>
        Private columnCabecera1 As Global.System.Data.DataColumn
        
        Private columnCabecera2 As Global.System.Data.DataColumn
        
        Private columnCabecera3 As Global.System.Data.DataColumn
        
        Private columnCabecera4 As Global.System.Data.DataColumn
        
        Private columnCabecera5 As Global.System.Data.DataColumn
        
        Private columnCabecera6 As Global.System.Data.DataColumn
        
        Private columnCabecera7 As Global.System.Data.DataColumn
        
        Private columnCabecera8 As Global.System.Data.DataColumn
        
        Private columnCabecera9 As Global.System.Data.DataColumn
        
        Private columnCabecera10 As Global.System.Data.DataColumn
        
        Private columnCabecera11 As Global.System.Data.DataColumn
        
        Private columnCabecera12 As Global.System.Data.DataColumn
        
        Private columnCabecera13 As Global.System.Data.DataColumn
        
        Private columnCabecera14 As Global.System.Data.DataColumn
        
        Private columnCabecera15 As Global.System.Data.DataColumn
        
        Private columnCabecera16 As Global.System.Data.DataColumn
        
        Private columnCabecera17 As Global.System.Data.DataColumn
        
        Private columnCabecera18 As Global.System.Data.DataColumn
        
        Private columnCabecera19 As Global.System.Data.DataColumn
        
        Private columnCabecera20 As Global.System.Data.DataColumn
        
        Private columnCabecera21 As Global.System.Data.DataColumn
        
        Private columnCabecera22 As Global.System.Data.DataColumn
        
        Private columnCabecera23 As Global.System.Data.DataColumn
        
        Private columnCabecera24 As Global.System.Data.DataColumn
        
        Private columnCabecera25 As Global.System.Data.DataColumn
        
        Private columnCabecera26 As Global.System.Data.DataColumn
        
        Private columnCabecera27 As Global.System.Data.DataColumn
        
        Private columnCabecera28 As Global.System.Data.DataColumn
        
        Private columnCabecera29 As Global.System.Data.DataColumn
        
        Private columnCabecera30 As Global.System.Data.DataColumn
        
        Private columnCabecera31 As Global.System.Data.DataColumn
        
        Private columnCabecera32 As Global.System.Data.DataColumn
        
        Private columnCabecera33 As Global.System.Data.DataColumn
        
        Private columnCabecera34 As Global.System.Data.DataColumn
        
        Private columnCabecera35 As Global.System.Data.DataColumn
        
        Private columnCabecera36 As Global.System.Data.DataColumn
        
        Private columnCabecera37 As Global.System.Data.DataColumn
        
        Private columnCabecera38 As Global.System.Data.DataColumn
        
        Private columnCabecera39 As Global.System.Data.DataColumn
        
        Private columnCabecera40 As Global.System.Data.DataColumn
        
        Private columnCabecera41 As Global.System.Data.DataColumn
        
        Private columnCabecera42 As Global.System.Data.DataColumn
        
        Private columnCabecera43 As Global.System.Data.DataColumn
        
        Private columnCabecera44 As Global.System.Data.DataColumn
        
        Private columnCabecera45 As Global.System.Data.DataColumn
        
        Private columnCabecera46 As Global.System.Data.DataColumn
        
        Private columnCabecera47 As Global.System.Data.DataColumn
        
        Private columnCabecera48 As Global.System.Data.DataColumn
        
        Private columnCabecera49 As Global.System.Data.DataColumn
        
        Private columnCabecera50 As Global.System.Data.DataColumn
        
        ''' <summary>
        ''' Builds an empty Cabecera table with its full column set.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            ' The table name is set before the columns are built so the table carries the name
            ' Cabecera from the start.
            Me.TableName = "Cabecera"
            ' BeginInit and EndInit bracket InitClass, so the table's initialization is completed
            ' only once all the columns have been added.
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        ''' <summary>
        ''' Copies table-level settings, but not columns or rows, from an existing DataTable. The
        ''' source table must belong to a DataSet, because each comparison reads table.DataSet, and
        ''' a table with no DataSet makes these lines throw.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            ' CaseSensitive is copied only when it differs from the source DataSet's value, so a
            ' setting the source inherited from its DataSet is not fixed explicitly on the new
            ' table.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by culture name; for example, es-ES on the table and en-US on
            ' its DataSet differ, so es-ES is copied.
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            ' Same rule for Namespace: it is copied only when the table overrides its DataSet's
            ' namespace.
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied every time, with no comparison against the
            ' DataSet.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        ''' <summary>
        ''' Deserialization constructor: the base class restores columns and rows from the
        ''' serialized data, and InitClass is not run here.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            ' Since the columns already exist after deserialization, InitVars only binds the
            ' fields to them by name instead of creating new columns.
            Me.InitVars
        End Sub
        
        ''' <summary>
        ''' Each CabeceraNColumn property returns the stored field without looking the column up
        ''' again, so it reflects the last InitClass or InitVars binding, and it is Nothing if that
        ''' binding found no column of that name.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera13
            End Get
        End Property
        
        ''' <summary>
        ''' The returned DataColumn can be used with a row's column indexer or in a filter or sort
        ''' expression, which avoids repeating the column name as a string.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera19
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera21Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera21
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera22Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera22
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera23Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera23
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera24Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera24
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera25Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera25
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera26Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera26
            End Get
        End Property
        
        ''' <summary>
        ''' Like the others, this property only reads: it returns the field set at construction,
        ''' clone or deserialization, and it never creates or re-binds a column.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera27Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera27
            End Get
        End Property
        
    End Class
    
End Class
