Option Strict Off
Option Explicit On

Partial Public Class dsDatosLocales
    Inherits Global.System.Data.DataSet
    
    Partial Public Class TarifaCostesTPVDataTable
        Inherits Global.System.Data.TypedTableBase(Of TarifaCostesTPVRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsDatosLocales = New dsDatosLocales()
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
            attribute2.FixedValue = "TarifaCostesTPVDataTable"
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
    Partial Public Class TerminalPDARepresentanteEliminarDataTable
        Inherits Global.System.Data.TypedTableBase(Of TerminalPDARepresentanteEliminarRow)
        
        Private columnCodigo As Global.System.Data.DataColumn
        
        Private columnNombre As Global.System.Data.DataColumn
        
        Private columnRutaSincronizacion As Global.System.Data.DataColumn
        
        Private columnObservaciones As Global.System.Data.DataColumn
        
        Private columnModificarPrecio As Global.System.Data.DataColumn
        
        Private columnPermitirDescuentos As Global.System.Data.DataColumn
        
        Private columnMostrarClientesRepresentante As Global.System.Data.DataColumn
        
        Private columnSincronizacionEmail As Global.System.Data.DataColumn
        
        Private columnEmailRepresentante As Global.System.Data.DataColumn
        
        Private columnAsuntoOficinaPDA As Global.System.Data.DataColumn
        
        Private columnAsuntoPDAOficina As Global.System.Data.DataColumn
        
        Private columnRutaHistorico As Global.System.Data.DataColumn
        
        Private columnMostrarIndicadoresStock As Global.System.Data.DataColumn
        
        Private columnMostrarArticulosFamilia As Global.System.Data.DataColumn
        
        Private columnEsPCPortatil As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "TerminalPDARepresentanteEliminar"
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
        Public ReadOnly Property CodigoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodigo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NombreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RutaSincronizacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRutaSincronizacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ObservacionesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnObservaciones
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ModificarPrecioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnModificarPrecio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PermitirDescuentosColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPermitirDescuentos
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MostrarClientesRepresentanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMostrarClientesRepresentante
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SincronizacionEmailColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSincronizacionEmail
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EmailRepresentanteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEmailRepresentante
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AsuntoOficinaPDAColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAsuntoOficinaPDA
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AsuntoPDAOficinaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAsuntoPDAOficina
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RutaHistoricoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRutaHistorico
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MostrarIndicadoresStockColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMostrarIndicadoresStock
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MostrarArticulosFamiliaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMostrarArticulosFamilia
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EsPCPortatilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEsPCPortatil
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As TerminalPDARepresentanteEliminarRow
            Get
                Return CType(Me.Rows(index),TerminalPDARepresentanteEliminarRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event TerminalPDARepresentanteEliminarRowChanging As TerminalPDARepresentanteEliminarRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event TerminalPDARepresentanteEliminarRowChanged As TerminalPDARepresentanteEliminarRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event TerminalPDARepresentanteEliminarRowDeleting As TerminalPDARepresentanteEliminarRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event TerminalPDARepresentanteEliminarRowDeleted As TerminalPDARepresentanteEliminarRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddTerminalPDARepresentanteEliminarRow(ByVal row As TerminalPDARepresentanteEliminarRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddTerminalPDARepresentanteEliminarRow(ByVal Codigo As Long, ByVal Nombre As String, ByVal RutaSincronizacion As String, ByVal Observaciones As String, ByVal ModificarPrecio As Boolean, ByVal PermitirDescuentos As Boolean, ByVal MostrarClientesRepresentante As Boolean, ByVal SincronizacionEmail As Boolean, ByVal EmailRepresentante As String, ByVal AsuntoOficinaPDA As String, ByVal AsuntoPDAOficina As String, ByVal RutaHistorico As String, ByVal MostrarIndicadoresStock As Boolean, ByVal MostrarArticulosFamilia As Boolean, ByVal EsPCPortatil As Boolean) As TerminalPDARepresentanteEliminarRow
            Dim rowTerminalPDARepresentanteEliminarRow As TerminalPDARepresentanteEliminarRow = CType(Me.NewRow,TerminalPDARepresentanteEliminarRow)
            Dim columnValuesArray() As Object = New Object() {Codigo, Nombre, RutaSincronizacion, Observaciones, ModificarPrecio, PermitirDescuentos, MostrarClientesRepresentante, SincronizacionEmail, EmailRepresentante, AsuntoOficinaPDA, AsuntoPDAOficina, RutaHistorico, MostrarIndicadoresStock, MostrarArticulosFamilia, EsPCPortatil}
            rowTerminalPDARepresentanteEliminarRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowTerminalPDARepresentanteEliminarRow)
            Return rowTerminalPDARepresentanteEliminarRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As TerminalPDARepresentanteEliminarDataTable = CType(MyBase.Clone,TerminalPDARepresentanteEliminarDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New TerminalPDARepresentanteEliminarDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCodigo = MyBase.Columns("Codigo")
            Me.columnNombre = MyBase.Columns("Nombre")
            Me.columnRutaSincronizacion = MyBase.Columns("RutaSincronizacion")
            Me.columnObservaciones = MyBase.Columns("Observaciones")
            Me.columnModificarPrecio = MyBase.Columns("ModificarPrecio")
            Me.columnPermitirDescuentos = MyBase.Columns("PermitirDescuentos")
            Me.columnMostrarClientesRepresentante = MyBase.Columns("MostrarClientesRepresentante")
            Me.columnSincronizacionEmail = MyBase.Columns("SincronizacionEmail")
            Me.columnEmailRepresentante = MyBase.Columns("EmailRepresentante")
            Me.columnAsuntoOficinaPDA = MyBase.Columns("AsuntoOficinaPDA")
            Me.columnAsuntoPDAOficina = MyBase.Columns("AsuntoPDAOficina")
            Me.columnRutaHistorico = MyBase.Columns("RutaHistorico")
            Me.columnMostrarIndicadoresStock = MyBase.Columns("MostrarIndicadoresStock")
            Me.columnMostrarArticulosFamilia = MyBase.Columns("MostrarArticulosFamilia")
            Me.columnEsPCPortatil = MyBase.Columns("EsPCPortatil")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCodigo = New Global.System.Data.DataColumn("Codigo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigo)
            Me.columnNombre = New Global.System.Data.DataColumn("Nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombre)
            Me.columnRutaSincronizacion = New Global.System.Data.DataColumn("RutaSincronizacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRutaSincronizacion)
            Me.columnObservaciones = New Global.System.Data.DataColumn("Observaciones", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObservaciones)
            Me.columnModificarPrecio = New Global.System.Data.DataColumn("ModificarPrecio", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnModificarPrecio)
            Me.columnPermitirDescuentos = New Global.System.Data.DataColumn("PermitirDescuentos", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPermitirDescuentos)
            Me.columnMostrarClientesRepresentante = New Global.System.Data.DataColumn("MostrarClientesRepresentante", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMostrarClientesRepresentante)
            Me.columnSincronizacionEmail = New Global.System.Data.DataColumn("SincronizacionEmail", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSincronizacionEmail)
            Me.columnEmailRepresentante = New Global.System.Data.DataColumn("EmailRepresentante", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEmailRepresentante)
            Me.columnAsuntoOficinaPDA = New Global.System.Data.DataColumn("AsuntoOficinaPDA", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAsuntoOficinaPDA)
            Me.columnAsuntoPDAOficina = New Global.System.Data.DataColumn("AsuntoPDAOficina", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAsuntoPDAOficina)
            Me.columnRutaHistorico = New Global.System.Data.DataColumn("RutaHistorico", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRutaHistorico)
            Me.columnMostrarIndicadoresStock = New Global.System.Data.DataColumn("MostrarIndicadoresStock", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMostrarIndicadoresStock)
            Me.columnMostrarArticulosFamilia = New Global.System.Data.DataColumn("MostrarArticulosFamilia", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMostrarArticulosFamilia)
            Me.columnEsPCPortatil = New Global.System.Data.DataColumn("EsPCPortatil", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEsPCPortatil)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewTerminalPDARepresentanteEliminarRow() As TerminalPDARepresentanteEliminarRow
            Return CType(Me.NewRow,TerminalPDARepresentanteEliminarRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TerminalPDARepresentanteEliminarRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TerminalPDARepresentanteEliminarRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent TerminalPDARepresentanteEliminarRowChanged(Me, New TerminalPDARepresentanteEliminarRowChangeEvent(CType(e.Row,TerminalPDARepresentanteEliminarRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent TerminalPDARepresentanteEliminarRowChanging(Me, New TerminalPDARepresentanteEliminarRowChangeEvent(CType(e.Row,TerminalPDARepresentanteEliminarRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent TerminalPDARepresentanteEliminarRowDeleted(Me, New TerminalPDARepresentanteEliminarRowChangeEvent(CType(e.Row,TerminalPDARepresentanteEliminarRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent TerminalPDARepresentanteEliminarRowDeleting(Me, New TerminalPDARepresentanteEliminarRowChangeEvent(CType(e.Row,TerminalPDARepresentanteEliminarRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveTerminalPDARepresentanteEliminarRow(ByVal row As TerminalPDARepresentanteEliminarRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
