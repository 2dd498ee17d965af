Option Strict Off
Option Explicit On

Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VistaDetallePreparacionArticulosCompuestosUbicDataTable
        Inherits Global.System.Data.TypedTableBase(Of VistaDetallePreparacionArticulosCompuestosUbicRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent VistaDetallePreparacionArticulosCompuestosUbicRowDeleted(Me, New VistaDetallePreparacionArticulosCompuestosUbicRowChangeEvent(CType(e.Row,VistaDetallePreparacionArticulosCompuestosUbicRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent VistaDetallePreparacionArticulosCompuestosUbicRowDeleting(Me, New VistaDetallePreparacionArticulosCompuestosUbicRowChangeEvent(CType(e.Row,VistaDetallePreparacionArticulosCompuestosUbicRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveVistaDetallePreparacionArticulosCompuestosUbicRow(ByVal row As VistaDetallePreparacionArticulosCompuestosUbicRow)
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
            attribute2.FixedValue = "VistaDetallePreparacionArticulosCompuestosUbicDataTable"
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
    Partial Public Class ImagenesArticulosEtiquetasDataTable
        Inherits Global.System.Data.TypedTableBase(Of ImagenesArticulosEtiquetasRow)
        
        Private columnImagen1 As Global.System.Data.DataColumn
        
        Private columnImagen2 As Global.System.Data.DataColumn
        
        Private columnImagen3 As Global.System.Data.DataColumn
        
        Private columnImagen4 As Global.System.Data.DataColumn
        
        Private columnImagen5 As Global.System.Data.DataColumn
        
        Private columnImagen6 As Global.System.Data.DataColumn
        
        Private columnImagen7 As Global.System.Data.DataColumn
        
        Private columnImagen8 As Global.System.Data.DataColumn
        
        Private columnImagen9 As Global.System.Data.DataColumn
        
        Private columnImagen10 As Global.System.Data.DataColumn
        
        Private columnImagen11 As Global.System.Data.DataColumn
        
        Private columnImagen12 As Global.System.Data.DataColumn
        
        Private columnImagen13 As Global.System.Data.DataColumn
        
        Private columnImagen14 As Global.System.Data.DataColumn
        
        Private columnImagen15 As Global.System.Data.DataColumn
        
        Private columnImagen16 As Global.System.Data.DataColumn
        
        Private columnImagen17 As Global.System.Data.DataColumn
        
        Private columnImagen18 As Global.System.Data.DataColumn
        
        Private columnImagen19 As Global.System.Data.DataColumn
        
        Private columnImagen20 As Global.System.Data.DataColumn
        
        Private columnnArticulo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "ImagenesArticulosEtiquetas"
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
        Public ReadOnly Property Imagen1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen3Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen3
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen4Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen4
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen5Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen5
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen6Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen6
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen7Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen7
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen8Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen8
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen9Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen9
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen10Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen10
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen11Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen11
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen12Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen12
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen13Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen13
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen14Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen14
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen15Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen15
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen16Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen16
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen17Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen17
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen18Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen18
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen19Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen19
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Imagen20Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImagen20
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property nArticuloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnnArticulo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As ImagenesArticulosEtiquetasRow
            Get
                Return CType(Me.Rows(index),ImagenesArticulosEtiquetasRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ImagenesArticulosEtiquetasRowChanging As ImagenesArticulosEtiquetasRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ImagenesArticulosEtiquetasRowChanged As ImagenesArticulosEtiquetasRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ImagenesArticulosEtiquetasRowDeleting As ImagenesArticulosEtiquetasRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event ImagenesArticulosEtiquetasRowDeleted As ImagenesArticulosEtiquetasRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddImagenesArticulosEtiquetasRow(ByVal row As ImagenesArticulosEtiquetasRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddImagenesArticulosEtiquetasRow( _
                    ByVal Imagen1() As Byte,  _
                    ByVal Imagen2() As Byte,  _
                    ByVal Imagen3() As Byte,  _
                    ByVal Imagen4() As Byte,  _
                    ByVal Imagen5() As Byte,  _
                    ByVal Imagen6() As Byte,  _
                    ByVal Imagen7() As Byte,  _
                    ByVal Imagen8() As Byte,  _
                    ByVal Imagen9() As Byte,  _
                    ByVal Imagen10() As Byte,  _
                    ByVal Imagen11() As Byte,  _
                    ByVal Imagen12() As Byte,  _
                    ByVal Imagen13() As Byte,  _
                    ByVal Imagen14() As Byte,  _
                    ByVal Imagen15() As Byte,  _
                    ByVal Imagen16() As Byte,  _
                    ByVal Imagen17() As Byte,  _
                    ByVal Imagen18() As Byte,  _
                    ByVal Imagen19() As Byte,  _
                    ByVal Imagen20() As Byte,  _
                    ByVal nArticulo As String) As ImagenesArticulosEtiquetasRow
            Dim rowImagenesArticulosEtiquetasRow As ImagenesArticulosEtiquetasRow = CType(Me.NewRow,ImagenesArticulosEtiquetasRow)
            Dim columnValuesArray() As Object = New Object() {Imagen1, Imagen2, Imagen3, Imagen4, Imagen5, Imagen6, Imagen7, Imagen8, Imagen9, Imagen10, Imagen11, Imagen12, Imagen13, Imagen14, Imagen15, Imagen16, Imagen17, Imagen18, Imagen19, Imagen20, nArticulo}
            rowImagenesArticulosEtiquetasRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowImagenesArticulosEtiquetasRow)
            Return rowImagenesArticulosEtiquetasRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As ImagenesArticulosEtiquetasDataTable = CType(MyBase.Clone,ImagenesArticulosEtiquetasDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New ImagenesArticulosEtiquetasDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnImagen1 = MyBase.Columns("Imagen1")
            Me.columnImagen2 = MyBase.Columns("Imagen2")
            Me.columnImagen3 = MyBase.Columns("Imagen3")
            Me.columnImagen4 = MyBase.Columns("Imagen4")
            Me.columnImagen5 = MyBase.Columns("Imagen5")
            Me.columnImagen6 = MyBase.Columns("Imagen6")
            Me.columnImagen7 = MyBase.Columns("Imagen7")
            Me.columnImagen8 = MyBase.Columns("Imagen8")
            Me.columnImagen9 = MyBase.Columns("Imagen9")
            Me.columnImagen10 = MyBase.Columns("Imagen10")
            Me.columnImagen11 = MyBase.Columns("Imagen11")
            Me.columnImagen12 = MyBase.Columns("Imagen12")
            Me.columnImagen13 = MyBase.Columns("Imagen13")
            Me.columnImagen14 = MyBase.Columns("Imagen14")
            Me.columnImagen15 = MyBase.Columns("Imagen15")
            Me.columnImagen16 = MyBase.Columns("Imagen16")
            Me.columnImagen17 = MyBase.Columns("Imagen17")
            Me.columnImagen18 = MyBase.Columns("Imagen18")
            Me.columnImagen19 = MyBase.Columns("Imagen19")
            Me.columnImagen20 = MyBase.Columns("Imagen20")
            Me.columnnArticulo = MyBase.Columns("nArticulo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnImagen1 = New Global.System.Data.DataColumn("Imagen1", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen1)
            Me.columnImagen2 = New Global.System.Data.DataColumn("Imagen2", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen2)
            Me.columnImagen3 = New Global.System.Data.DataColumn("Imagen3", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen3)
            Me.columnImagen4 = New Global.System.Data.DataColumn("Imagen4", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen4)
            Me.columnImagen5 = New Global.System.Data.DataColumn("Imagen5", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen5)
            Me.columnImagen6 = New Global.System.Data.DataColumn("Imagen6", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen6)
            Me.columnImagen7 = New Global.System.Data.DataColumn("Imagen7", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen7)
            Me.columnImagen8 = New Global.System.Data.DataColumn("Imagen8", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen8)
            Me.columnImagen9 = New Global.System.Data.DataColumn("Imagen9", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen9)
            Me.columnImagen10 = New Global.System.Data.DataColumn("Imagen10", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen10)
            Me.columnImagen11 = New Global.System.Data.DataColumn("Imagen11", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen11)
            Me.columnImagen12 = New Global.System.Data.DataColumn("Imagen12", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen12)
            Me.columnImagen13 = New Global.System.Data.DataColumn("Imagen13", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen13)
            Me.columnImagen14 = New Global.System.Data.DataColumn("Imagen14", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen14)
            Me.columnImagen15 = New Global.System.Data.DataColumn("Imagen15", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen15)
            Me.columnImagen16 = New Global.System.Data.DataColumn("Imagen16", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen16)
            Me.columnImagen17 = New Global.System.Data.DataColumn("Imagen17", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen17)
            Me.columnImagen18 = New Global.System.Data.DataColumn("Imagen18", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen18)
            Me.columnImagen19 = New Global.System.Data.DataColumn("Imagen19", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen19)
            Me.columnImagen20 = New Global.System.Data.DataColumn("Imagen20", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImagen20)
            Me.columnnArticulo = New Global.System.Data.DataColumn("nArticulo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnnArticulo)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewImagenesArticulosEtiquetasRow() As ImagenesArticulosEtiquetasRow
            Return CType(Me.NewRow,ImagenesArticulosEtiquetasRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ImagenesArticulosEtiquetasRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ImagenesArticulosEtiquetasRow)
        End Function
        
    End Class
    
End Class
