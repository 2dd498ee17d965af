' Option Strict Off lets this file rely on implicit conversions between Object and the typed
' column values. The file defines typed DataTable classes nested in the dsAplicacion DataSet. The
' first table builds a seven-column schema of strings, integers, a date and decimals, with typed
' accessors for each column. It also offers typed ways to add, index and remove rows, re-raises
' the base row events as typed events, and publishes an XML schema for serialization. The public
' constructor runs InitClass to create the columns; deserialization and Clone instead run
' InitVars, which rebinds the cached column fields by name. The second table follows the same
' construction and accessor pattern for its own column set.
Option Strict Off

Partial Class dsAplicacion
    Inherits Global.System.Data.DataSet

    Partial Public Class VencimientosFacturaEDIDataTable
        Inherits Global.System.Data.TypedTableBase(Of VencimientosFacturaEDIRow)

        ''' <summary>
        ''' Shared default for the Fecha column, parsed once when the class is first used, giving
        ''' midnight on 1 January 2000; InitClass assigns it so that rows created without a Fecha
        ''' hold this date instead of DBNull.
        ''' </summary>
        Private Shared columnFecha_defaultValue As Date = Date.Parse("2000-01-01T00:00:00")

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New()
            ' The name is set before InitClass runs, so the columns are added to a table already
            ' known as "VencimientosFacturaEDI".
            Me.TableName = "VencimientosFacturaEDI"
            ' BeginInit and EndInit bracket the column creation so the table finishes its
            ' initialization once at EndInit rather than after each Columns.Add.
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            ' Adopts the settings of an existing table without copying its columns or rows;
            ' table.DataSet must not be Nothing, because each comparison below reads a property
            ' from it.
            MyBase.New()
            Me.TableName = table.TableName
            ' CaseSensitive, Locale and Namespace are copied only when they differ from the
            ' source's DataSet, so that in the usual case this table keeps following whatever its
            ' own parent DataSet sets.
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            ' Locales are compared by their string form, so two distinct CultureInfo objects for
            ' the same culture count as equal and nothing is copied.
            If Not (table.Locale.ToString() = table.DataSet.Locale.ToString()) Then
                Me.Locale = table.Locale
            End If
            If Not (table.Namespace = table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            ' Prefix and MinimumCapacity are copied without any comparison against the DataSet.
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' The base deserialization rebuilds the columns from the stream, so only InitVars runs
            ' here; calling InitClass would try to add columns with names that already exist.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' Each column accessor returns a field set by InitClass or InitVars, so it is Nothing
        ''' until one of them has run. Callers can use these DataColumn objects with the row
        ''' indexers instead of looking columns up by name.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NFacturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNFactura
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NumeroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNumero
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FechaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFecha
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NombreClaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreClase
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property NClaseColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNClase
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property TotalDivisaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotalDivisa
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.Browsable(False)> _
        Public ReadOnly Property Count() As Integer
            Get
                ' Rows.Count includes rows marked Deleted whose change has not yet been accepted.
                Return Me.Rows.Count
            End Get
        End Property

        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Default ReadOnly Property Item(ByVal index As Integer) As VencimientosFacturaEDIRow
            Get
                ' The cast holds because NewRowFromBuilder makes every row of this table a
                ' VencimientosFacturaEDIRow; an index outside 0 to Count - 1 throws from Rows.
                Return CType(Me.Rows(index), VencimientosFacturaEDIRow)
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Sub AddVencimientosFacturaEDIRow(ByVal row As VencimientosFacturaEDIRow)
            ' The row must come from this table's NewVencimientosFacturaEDIRow; Rows.Add rejects a
            ' row that already belongs to a table.
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overloads Function AddVencimientosFacturaEDIRow(ByVal NFactura As String, ByVal Numero As Integer, ByVal Fecha As Date, ByVal Total As Decimal, ByVal NombreClase As String, ByVal NClase As Integer, ByVal TotalDivisa As Decimal) As VencimientosFacturaEDIRow
            Dim rowVencimientosFacturaEDIRow As VencimientosFacturaEDIRow = CType(Me.NewRow, VencimientosFacturaEDIRow)
            ' The array order must match the column order fixed by InitClass. For example, calling
            ' with "A-7", 2, a date, 150.5, "x", 3 and 0 stores "A-7" in NFactura (ordinal 0) and
            ' 0 in TotalDivisa (ordinal 6). Reordering the columns in InitClass would silently
            ' shift these values.
            Dim columnValuesArray() As Object = New Object() {NFactura, Numero, Fecha, Total, NombreClase, NClase, TotalDivisa}
            rowVencimientosFacturaEDIRow.ItemArray = columnValuesArray
            ' Adding the row fires RowChanging and RowChanged with the Add action, and the
            ' overrides below re-raise those as typed events.
            Me.Rows.Add(rowVencimientosFacturaEDIRow)
            Return rowVencimientosFacturaEDIRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' The base Clone copies the schema into an instance obtained through CreateInstance,
            ' but no data rows.
            Dim cln As VencimientosFacturaEDIDataTable = CType(MyBase.Clone, VencimientosFacturaEDIDataTable)
            ' InitVars rebinds the typed fields by name to the columns the clone actually holds,
            ' so the clone's accessors do not point at this table's columns.
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' The base Clone and Copy methods use CreateInstance, so they return this typed table
            ' rather than a plain DataTable.
            Return New VencimientosFacturaEDIDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub InitVars()
            ' Each lookup is by column name; if a name is absent, the string indexer returns
            ' Nothing, and the matching field and accessor become Nothing without raising an
            ' error.
            Me.columnNFactura = MyBase.Columns("NFactura")
            Me.columnNumero = MyBase.Columns("Numero")
            Me.columnFecha = MyBase.Columns("Fecha")
            Me.columnTotal = MyBase.Columns("Total")
            Me.columnNombreClase = MyBase.Columns("NombreClase")
            Me.columnNClase = MyBase.Columns("NClase")
            Me.columnTotalDivisa = MyBase.Columns("TotalDivisa")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Private Sub InitClass()
            ' MappingType.Element writes each column as a child XML element of the row. The order
            ' of the Add calls gives ordinals 0 to 6, which AddVencimientosFacturaEDIRow relies
            ' on.
            Me.columnNFactura = New Global.System.Data.DataColumn("NFactura", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNFactura)
            Me.columnNumero = New Global.System.Data.DataColumn("Numero", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNumero)
            Me.columnFecha = New Global.System.Data.DataColumn("Fecha", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFecha)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnNombreClase = New Global.System.Data.DataColumn("NombreClase", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreClase)
            Me.columnNClase = New Global.System.Data.DataColumn("NClase", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNClase)
            Me.columnTotalDivisa = New Global.System.Data.DataColumn("TotalDivisa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotalDivisa)
            ' Defaults apply to rows created by NewRow: Numero 0, Fecha 1 January 2000, Total 0,
            ' NombreClase an empty string and NClase 0. NFactura and TotalDivisa keep the DBNull
            ' default, so they stay null unless the caller sets them.
            Me.columnNumero.DefaultValue = CType(0, Integer)
            Me.columnFecha.DefaultValue = CType(columnFecha_defaultValue, Date)
            Me.columnTotal.DefaultValue = CType(0D, Decimal)
            Me.columnNombreClase.DefaultValue = CType("", String)
            Me.columnNClase.DefaultValue = CType(0, Integer)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function NewVencimientosFacturaEDIRow() As VencimientosFacturaEDIRow
            ' The new row is detached and already holds the column defaults; it joins the table
            ' only when passed to AddVencimientosFacturaEDIRow.
            Return CType(Me.NewRow, VencimientosFacturaEDIRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Overriding NewRowFromBuilder makes NewRow create VencimientosFacturaEDIRow objects.
            ' Without it, the casts in NewVencimientosFacturaEDIRow, Item and the event overrides
            ' would fail with InvalidCastException.
            Return New VencimientosFacturaEDIRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Function GetRowType() As Global.System.Type
            ' Reports the typed row class to the TypedTableBase machinery, consistent with
            ' NewRowFromBuilder.
            Return GetType(VencimientosFacturaEDIRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base call runs first, so handlers of the plain RowChanged event see the change
            ' before handlers of the typed event.
            MyBase.OnRowChanged(e)
            RaiseEvent VencimientosFacturaEDIRowChanged(Me, New VencimientosFacturaEDIRowChangeEvent(CType(e.Row, VencimientosFacturaEDIRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before the change is committed; an exception thrown by a handler propagates
            ' out of the operation that changed the row.
            MyBase.OnRowChanging(e)
            RaiseEvent VencimientosFacturaEDIRowChanging(Me, New VencimientosFacturaEDIRowChangeEvent(CType(e.Row, VencimientosFacturaEDIRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised after the row has been deleted, so handlers receive a row whose state is
            ' Deleted and whose current values can no longer be read.
            MyBase.OnRowDeleted(e)
            RaiseEvent VencimientosFacturaEDIRowDeleted(Me, New VencimientosFacturaEDIRowChangeEvent(CType(e.Row, VencimientosFacturaEDIRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' Raised before the deletion takes effect, while the row's current values can still be
            ' read.
            MyBase.OnRowDeleting(e)
            RaiseEvent VencimientosFacturaEDIRowDeleting(Me, New VencimientosFacturaEDIRowChangeEvent(CType(e.Row, VencimientosFacturaEDIRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub RemoveVencimientosFacturaEDIRow(ByVal row As VencimientosFacturaEDIRow)
            ' Rows.Remove takes the row out of the collection completely instead of marking it
            ' Deleted, so no pending deletion remains for a later database update; use the row's
            ' Delete method when one is needed.
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            ' Builds the schema type that XML serializers receive for this table. Its content is
            ' any number of elements from the XML Schema namespace, for the inline schema,
            ' followed by one element from the diffgram namespace. Two fixed attributes record the
            ' dataset namespace and the table type name.
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            ' A new dsAplicacion is created only to read its Namespace and its serializable
            ' schema.
            Dim ds As dsAplicacion = New dsAplicacion()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            ' Decimal.MaxValue serves as an unbounded maximum occurrence count for the inline
            ' schema elements.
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
            attribute2.FixedValue = "VencimientosFacturaEDIDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' When xs already holds schemas under the dataset's target namespace, each one is
            ' compared byte by byte with the dataset schema, so the same schema is not added
            ' twice.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    ' The dataset schema is serialized into s1 once; s2 is cleared with
                    ' SetLength(0) and reused for each candidate schema.
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' The length check rejects most candidates cheaply; only schemas of equal
                        ' length are compared byte by byte from position 0.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            ' The position test comes first and AndAlso short-circuits, so s1 is
                            ' never read past its end. For example, if two 1200-byte schemas first
                            ' differ at byte index 299, the loop stops with s1.Position at 300
                            ' rather than 1200, and the next candidate is tried.
                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            ' s1 reaching its end means every byte matched; the Return still
                            ' passes through the Finally block, which closes both streams.
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
                    End If
                End Try
            End If
            ' Reached when the namespace is absent or no byte-identical schema was found, so the
            ' dataset schema is added to xs before the type is returned.
            xs.Add(dsSchema)
            Return type
        End Function
    End Class

    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(), Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")> _
    Partial Public Class DetalleFacturaEntradaDataTable
        Inherits Global.System.Data.TypedTableBase(Of DetalleFacturaEntradaRow)

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub New()
            ' Same construction as the first table: name first, then column creation bracketed by
            ' BeginInit and EndInit.
            MyBase.New()
            Me.TableName = "DetalleFacturaEntrada"
            Me.BeginInit()
            Me.InitClass()
            Me.EndInit()
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New()
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If Not (table.Locale.ToString() = table.DataSet.Locale.ToString()) Then
                Me.Locale = table.Locale
            End If
            If Not (table.Namespace = table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            ' As in the first table, the columns come from the serialized state, and InitVars only
            ' rebinds the typed fields to them.
            MyBase.New(info, context)
            Me.InitVars()
        End Sub

        ''' <summary>
        ''' These accessors return fields that are Nothing until the constructor or InitVars has
        ''' assigned them.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NConceptoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNConcepto
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NArticuloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNArticulo
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ReferenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferencia
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ConceptoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnConcepto
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property TallaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTalla
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColor
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CantidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantidad
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property PrecioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrecio
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property ImporteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporte
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property DtoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDto
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property CompraVentaColumn() As Global.System.Data.DataColumn
            Get
                ' CompraVentaColumn returns its cached DataColumn like the other accessors; its
                ' type and default come from where the column is created, not from this property.
                Return Me.columnCompraVenta
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NTipoIvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNTipoIva
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property NombreTipoIvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreTipoIva
            End Get
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public ReadOnly Property OrigenColumn() As Global.System.Data.DataColumn
            Get
                ' OrigenColumn is the last accessor of this table and follows the same pattern as
                ' the others.
                Return Me.columnOrigen
            End Get
        End Property

    End Class

End Class
