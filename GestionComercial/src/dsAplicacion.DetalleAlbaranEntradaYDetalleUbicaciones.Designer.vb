Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DetalleAlbaranEntradaDataTable
        Inherits Global.System.Data.TypedTableBase(Of DetalleAlbaranEntradaRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDetalleAlbaranEntradaRow(ByVal row As DetalleAlbaranEntradaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDetalleAlbaranEntradaRow( _
                    ByVal NConcepto As Integer,  _
                    ByVal NArticulo As Integer,  _
                    ByVal Referencia As String,  _
                    ByVal Concepto As String,  _
                    ByVal Talla As String,  _
                    ByVal Color As String,  _
                    ByVal Cantidad As Decimal,  _
                    ByVal Precio As Decimal,  _
                    ByVal Importe As Decimal,  _
                    ByVal Dto As Decimal,  _
                    ByVal CompraVenta As Boolean,  _
                    ByVal NTipoIva As String,  _
                    ByVal NombreTipoIva As String,  _
                    ByVal Origen As Integer,  _
                    ByVal NombreOrigen As String,  _
                    ByVal CodBarras As String,  _
                    ByVal CodBarras2 As String,  _
                    ByVal ReferenciaCliente As String,  _
                    ByVal CodBarrasCliente As String,  _
                    ByVal ReferenciaProveedor As String,  _
                    ByVal CodBarrasProveedor As String,  _
                    ByVal NMedida As String,  _
                    ByVal CantidadMedida As Decimal,  _
                    ByVal NPedido As String,  _
                    ByVal NProveedor As String,  _
                    ByVal NombreProveedor As String,  _
                    ByVal NPedidoProveedor As String,  _
                    ByVal FechaPedido As Date,  _
                    ByVal NLote As String,  _
                    ByVal NAlbaranSalidaP As String) As DetalleAlbaranEntradaRow
            Dim rowDetalleAlbaranEntradaRow As DetalleAlbaranEntradaRow = CType(Me.NewRow,DetalleAlbaranEntradaRow)
            Dim columnValuesArray() As Object = New Object() {NConcepto, NArticulo, Referencia, Concepto, Talla, Color, Cantidad, Precio, Importe, Dto, CompraVenta, NTipoIva, NombreTipoIva, Origen, NombreOrigen, CodBarras, CodBarras2, ReferenciaCliente, CodBarrasCliente, ReferenciaProveedor, CodBarrasProveedor, NMedida, CantidadMedida, NPedido, NProveedor, NombreProveedor, NPedidoProveedor, FechaPedido, NLote, NAlbaranSalidaP}
            rowDetalleAlbaranEntradaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDetalleAlbaranEntradaRow)
            Return rowDetalleAlbaranEntradaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DetalleAlbaranEntradaDataTable = CType(MyBase.Clone,DetalleAlbaranEntradaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DetalleAlbaranEntradaDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnNConcepto = MyBase.Columns("NConcepto")
            Me.columnNArticulo = MyBase.Columns("NArticulo")
            Me.columnReferencia = MyBase.Columns("Referencia")
            Me.columnConcepto = MyBase.Columns("Concepto")
            Me.columnTalla = MyBase.Columns("Talla")
            Me.columnColor = MyBase.Columns("Color")
            Me.columnCantidad = MyBase.Columns("Cantidad")
            Me.columnPrecio = MyBase.Columns("Precio")
            Me.columnImporte = MyBase.Columns("Importe")
            Me.columnDto = MyBase.Columns("Dto")
            Me.columnCompraVenta = MyBase.Columns("CompraVenta")
            Me.columnNTipoIva = MyBase.Columns("NTipoIva")
            Me.columnNombreTipoIva = MyBase.Columns("NombreTipoIva")
            Me.columnOrigen = MyBase.Columns("Origen")
            Me.columnNombreOrigen = MyBase.Columns("NombreOrigen")
            Me.columnCodBarras = MyBase.Columns("CodBarras")
            Me.columnCodBarras2 = MyBase.Columns("CodBarras2")
            Me.columnReferenciaCliente = MyBase.Columns("ReferenciaCliente")
            Me.columnCodBarrasCliente = MyBase.Columns("CodBarrasCliente")
            Me.columnReferenciaProveedor = MyBase.Columns("ReferenciaProveedor")
            Me.columnCodBarrasProveedor = MyBase.Columns("CodBarrasProveedor")
            Me.columnNMedida = MyBase.Columns("NMedida")
            Me.columnCantidadMedida = MyBase.Columns("CantidadMedida")
            Me.columnNPedido = MyBase.Columns("NPedido")
            Me.columnNProveedor = MyBase.Columns("NProveedor")
            Me.columnNombreProveedor = MyBase.Columns("NombreProveedor")
            Me.columnNPedidoProveedor = MyBase.Columns("NPedidoProveedor")
            Me.columnFechaPedido = MyBase.Columns("FechaPedido")
            Me.columnNLote = MyBase.Columns("NLote")
            Me.columnNAlbaranSalidaP = MyBase.Columns("NAlbaranSalidaP")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnNConcepto = New Global.System.Data.DataColumn("NConcepto", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNConcepto)
            Me.columnNArticulo = New Global.System.Data.DataColumn("NArticulo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNArticulo)
            Me.columnReferencia = New Global.System.Data.DataColumn("Referencia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferencia)
            Me.columnConcepto = New Global.System.Data.DataColumn("Concepto", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConcepto)
            Me.columnTalla = New Global.System.Data.DataColumn("Talla", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTalla)
            Me.columnColor = New Global.System.Data.DataColumn("Color", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnColor)
            Me.columnCantidad = New Global.System.Data.DataColumn("Cantidad", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantidad)
            Me.columnPrecio = New Global.System.Data.DataColumn("Precio", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrecio)
            Me.columnImporte = New Global.System.Data.DataColumn("Importe", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporte)
            Me.columnDto = New Global.System.Data.DataColumn("Dto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDto)
            Me.columnCompraVenta = New Global.System.Data.DataColumn("CompraVenta", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompraVenta)
            Me.columnNTipoIva = New Global.System.Data.DataColumn("NTipoIva", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNTipoIva)
            Me.columnNombreTipoIva = New Global.System.Data.DataColumn("NombreTipoIva", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreTipoIva)
            Me.columnOrigen = New Global.System.Data.DataColumn("Origen", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrigen)
            Me.columnNombreOrigen = New Global.System.Data.DataColumn("NombreOrigen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreOrigen)
            Me.columnCodBarras = New Global.System.Data.DataColumn("CodBarras", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodBarras)
            Me.columnCodBarras2 = New Global.System.Data.DataColumn("CodBarras2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodBarras2)
            Me.columnReferenciaCliente = New Global.System.Data.DataColumn("ReferenciaCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferenciaCliente)
            Me.columnCodBarrasCliente = New Global.System.Data.DataColumn("CodBarrasCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodBarrasCliente)
            Me.columnReferenciaProveedor = New Global.System.Data.DataColumn("ReferenciaProveedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferenciaProveedor)
            Me.columnCodBarrasProveedor = New Global.System.Data.DataColumn("CodBarrasProveedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodBarrasProveedor)
            Me.columnNMedida = New Global.System.Data.DataColumn("NMedida", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMedida)
            Me.columnCantidadMedida = New Global.System.Data.DataColumn("CantidadMedida", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantidadMedida)
            Me.columnNPedido = New Global.System.Data.DataColumn("NPedido", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPedido)
            Me.columnNProveedor = New Global.System.Data.DataColumn("NProveedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNProveedor)
            Me.columnNombreProveedor = New Global.System.Data.DataColumn("NombreProveedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreProveedor)
            Me.columnNPedidoProveedor = New Global.System.Data.DataColumn("NPedidoProveedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPedidoProveedor)
            Me.columnFechaPedido = New Global.System.Data.DataColumn("FechaPedido", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaPedido)
            Me.columnNLote = New Global.System.Data.DataColumn("NLote", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNLote)
            Me.columnNAlbaranSalidaP = New Global.System.Data.DataColumn("NAlbaranSalidaP", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAlbaranSalidaP)
            Me.columnNConcepto.DefaultValue = CType(0,Integer)
            Me.columnNArticulo.DefaultValue = CType(0,Integer)
            Me.columnReferencia.DefaultValue = CType("",String)
            Me.columnReferencia.MaxLength = 50
            Me.columnConcepto.DefaultValue = CType("",String)
            Me.columnConcepto.MaxLength = 100
            Me.columnTalla.DefaultValue = CType("",String)
            Me.columnTalla.MaxLength = 10
            Me.columnColor.DefaultValue = CType("",String)
            Me.columnColor.MaxLength = 20
            Me.columnCantidad.DefaultValue = CType(0,Decimal)
            Me.columnPrecio.DefaultValue = CType(0,Decimal)
            Me.columnImporte.DefaultValue = CType(0,Decimal)
            Me.columnDto.DefaultValue = CType(0,Decimal)
            Me.columnCompraVenta.DefaultValue = CType(true,Boolean)
            Me.columnNTipoIva.DefaultValue = CType("",String)
            Me.columnNTipoIva.MaxLength = 2
            Me.columnNombreTipoIva.DefaultValue = CType("",String)
            Me.columnOrigen.DefaultValue = CType(1,Integer)
            Me.columnNombreOrigen.DefaultValue = CType("",String)
            Me.columnCodBarras.DefaultValue = CType("",String)
            Me.columnCodBarras.MaxLength = 15
            Me.columnCodBarras2.DefaultValue = CType("",String)
            Me.columnCodBarras2.MaxLength = 15
            Me.columnReferenciaCliente.DefaultValue = CType("",String)
            Me.columnReferenciaCliente.MaxLength = 50
            Me.columnCodBarrasCliente.DefaultValue = CType("",String)
            Me.columnCodBarrasCliente.MaxLength = 20
            Me.columnReferenciaProveedor.DefaultValue = CType("",String)
            Me.columnReferenciaProveedor.MaxLength = 50
            Me.columnCodBarrasProveedor.DefaultValue = CType("",String)
            Me.columnCodBarrasProveedor.MaxLength = 20
            Me.columnNMedida.DefaultValue = CType("",String)
            Me.columnNMedida.MaxLength = 10
            Me.columnCantidadMedida.DefaultValue = CType(1,Decimal)
            Me.columnNPedido.DefaultValue = CType("",String)
            Me.columnNProveedor.DefaultValue = CType("",String)
            Me.columnNombreProveedor.DefaultValue = CType("",String)
            Me.columnNPedidoProveedor.DefaultValue = CType("",String)
            Me.columnNLote.DefaultValue = CType("",String)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDetalleAlbaranEntradaRow() As DetalleAlbaranEntradaRow
            Return CType(Me.NewRow,DetalleAlbaranEntradaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DetalleAlbaranEntradaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DetalleAlbaranEntradaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DetalleAlbaranEntradaRowChangedEvent) Is Nothing) Then
                RaiseEvent DetalleAlbaranEntradaRowChanged(Me, New DetalleAlbaranEntradaRowChangeEvent(CType(e.Row,DetalleAlbaranEntradaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DetalleAlbaranEntradaRowChangingEvent) Is Nothing) Then
                RaiseEvent DetalleAlbaranEntradaRowChanging(Me, New DetalleAlbaranEntradaRowChangeEvent(CType(e.Row,DetalleAlbaranEntradaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DetalleAlbaranEntradaRowDeletedEvent) Is Nothing) Then
                RaiseEvent DetalleAlbaranEntradaRowDeleted(Me, New DetalleAlbaranEntradaRowChangeEvent(CType(e.Row,DetalleAlbaranEntradaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DetalleAlbaranEntradaRowDeletingEvent) Is Nothing) Then
                RaiseEvent DetalleAlbaranEntradaRowDeleting(Me, New DetalleAlbaranEntradaRowChangeEvent(CType(e.Row,DetalleAlbaranEntradaRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDetalleAlbaranEntradaRow(ByVal row As DetalleAlbaranEntradaRow)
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
            attribute2.FixedValue = "DetalleAlbaranEntradaDataTable"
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
    Partial Public Class DetalleUbicacionesDataTable
        Inherits Global.System.Data.TypedTableBase(Of DetalleUbicacionesRow)
        
        Private columnNConcepto As Global.System.Data.DataColumn
        
        Private columnIndice As Global.System.Data.DataColumn
        
        Private columnNAlmacen As Global.System.Data.DataColumn
        
        Private columnNombreAlmacen As Global.System.Data.DataColumn
        
        Private columnNPasillo As Global.System.Data.DataColumn
        
        Private columnHilera As Global.System.Data.DataColumn
        
        Private columnAltura As Global.System.Data.DataColumn
        
        Private columnCantidad As Global.System.Data.DataColumn
        
        Private columnBloqueo As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DetalleUbicaciones"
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
        Public ReadOnly Property NConceptoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNConcepto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property IndiceColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIndice
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NAlmacenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAlmacen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NombreAlmacenColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreAlmacen
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NPasilloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNPasillo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HileraColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHilera
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AlturaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAltura
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CantidadColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantidad
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BloqueoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBloqueo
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DetalleUbicacionesRow
            Get
                Return CType(Me.Rows(index),DetalleUbicacionesRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DetalleUbicacionesRowChanging As DetalleUbicacionesRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DetalleUbicacionesRowChanged As DetalleUbicacionesRowChangeEventHandler
        
    End Class
    
End Class
