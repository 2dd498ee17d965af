Partial Public Class DataSetImp
    Inherits Global.System.Data.DataSet
    
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class EstVentasPedidosAnualDataTable
        Inherits Global.System.Data.TypedTableBase(Of EstVentasPedidosAnualRow)
        
        Private columnReferencia As Global.System.Data.DataColumn
        
        Private columnNombre As Global.System.Data.DataColumn
        
        Private columnEnero As Global.System.Data.DataColumn
        
        Private columnFebrero As Global.System.Data.DataColumn
        
        Private columnMarzo As Global.System.Data.DataColumn
        
        Private columnAbril As Global.System.Data.DataColumn
        
        Private columnMayo As Global.System.Data.DataColumn
        
        Private columnJunio As Global.System.Data.DataColumn
        
        Private columnJulio As Global.System.Data.DataColumn
        
        Private columnAgosto As Global.System.Data.DataColumn
        
        Private columnSeptiembre As Global.System.Data.DataColumn
        
        Private columnOctubre As Global.System.Data.DataColumn
        
        Private columnNoviembre As Global.System.Data.DataColumn
        
        Private columnDiciembre As Global.System.Data.DataColumn
        
        Private columnEnero1 As Global.System.Data.DataColumn
        
        Private columnDiciembre1 As Global.System.Data.DataColumn
        
        Private columnNoviembre1 As Global.System.Data.DataColumn
        
        Private columnOctubre1 As Global.System.Data.DataColumn
        
        Private columnSeptiembre1 As Global.System.Data.DataColumn
        
        Private columnAgosto1 As Global.System.Data.DataColumn
        
        Private columnJulio1 As Global.System.Data.DataColumn
        
        Private columnJunio1 As Global.System.Data.DataColumn
        
        Private columnMayo1 As Global.System.Data.DataColumn
        
        Private columnAbril1 As Global.System.Data.DataColumn
        
        Private columnMarzo1 As Global.System.Data.DataColumn
        
        Private columnFebrero1 As Global.System.Data.DataColumn
        
        Private columnTotal As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "EstVentasPedidosAnual"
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
        Public ReadOnly Property ReferenciaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferencia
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
        Public ReadOnly Property EneroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FebreroColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFebrero
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MarzoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarzo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AbrilColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbril
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MayoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMayo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JunioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJunio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property JulioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnJulio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AgostoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgosto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property SeptiembreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeptiembre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OctubreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOctubre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NoviembreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoviembre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DiciembreColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiciembre
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Enero1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnEnero1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Diciembre1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDiciembre1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Noviembre1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnNoviembre1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Octubre1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnOctubre1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Septiembre1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnSeptiembre1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Agosto1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAgosto1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Julio1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJulio1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Junio1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnJunio1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Mayo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMayo1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Abril1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnAbril1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Marzo1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnMarzo1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Febrero1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnFebrero1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TotalColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTotal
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As EstVentasPedidosAnualRow
            Get
                Return CType(Me.Rows(index),EstVentasPedidosAnualRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EstVentasPedidosAnualRowChanging As EstVentasPedidosAnualRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EstVentasPedidosAnualRowChanged As EstVentasPedidosAnualRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EstVentasPedidosAnualRowDeleting As EstVentasPedidosAnualRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event EstVentasPedidosAnualRowDeleted As EstVentasPedidosAnualRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddEstVentasPedidosAnualRow(ByVal row As EstVentasPedidosAnualRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddEstVentasPedidosAnualRow( _
                    ByVal Referencia As String,  _
                    ByVal Nombre As String,  _
                    ByVal Enero As Decimal,  _
                    ByVal Febrero As Decimal,  _
                    ByVal Marzo As Decimal,  _
                    ByVal Abril As Decimal,  _
                    ByVal Mayo As Decimal,  _
                    ByVal Junio As Decimal,  _
                    ByVal Julio As Decimal,  _
                    ByVal Agosto As Decimal,  _
                    ByVal Septiembre As Decimal,  _
                    ByVal Octubre As Decimal,  _
                    ByVal Noviembre As Decimal,  _
                    ByVal Diciembre As Decimal,  _
                    ByVal Enero1 As Decimal,  _
                    ByVal Diciembre1 As Decimal,  _
                    ByVal Noviembre1 As Decimal,  _
                    ByVal Octubre1 As Decimal,  _
                    ByVal Septiembre1 As Decimal,  _
                    ByVal Agosto1 As Decimal,  _
                    ByVal Julio1 As Decimal,  _
                    ByVal Junio1 As Decimal,  _
                    ByVal Mayo1 As Decimal,  _
                    ByVal Abril1 As Decimal,  _
                    ByVal Marzo1 As Decimal,  _
                    ByVal Febrero1 As Decimal,  _
                    ByVal Total As Decimal) As EstVentasPedidosAnualRow
            Dim rowEstVentasPedidosAnualRow As EstVentasPedidosAnualRow = CType(Me.NewRow,EstVentasPedidosAnualRow)
            Dim columnValuesArray() As Object = New Object() {Referencia, Nombre, Enero, Febrero, Marzo, Abril, Mayo, Junio, Julio, Agosto, Septiembre, Octubre, Noviembre, Diciembre, Enero1, Diciembre1, Noviembre1, Octubre1, Septiembre1, Agosto1, Julio1, Junio1, Mayo1, Abril1, Marzo1, Febrero1, Total}
            rowEstVentasPedidosAnualRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowEstVentasPedidosAnualRow)
            Return rowEstVentasPedidosAnualRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As EstVentasPedidosAnualDataTable = CType(MyBase.Clone,EstVentasPedidosAnualDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New EstVentasPedidosAnualDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnReferencia = MyBase.Columns("Referencia")
            Me.columnNombre = MyBase.Columns("Nombre")
            Me.columnEnero = MyBase.Columns("Enero")
            Me.columnFebrero = MyBase.Columns("Febrero")
            Me.columnMarzo = MyBase.Columns("Marzo")
            Me.columnAbril = MyBase.Columns("Abril")
            Me.columnMayo = MyBase.Columns("Mayo")
            Me.columnJunio = MyBase.Columns("Junio")
            Me.columnJulio = MyBase.Columns("Julio")
            Me.columnAgosto = MyBase.Columns("Agosto")
            Me.columnSeptiembre = MyBase.Columns("Septiembre")
            Me.columnOctubre = MyBase.Columns("Octubre")
            Me.columnNoviembre = MyBase.Columns("Noviembre")
            Me.columnDiciembre = MyBase.Columns("Diciembre")
            Me.columnEnero1 = MyBase.Columns("Enero1")
            Me.columnDiciembre1 = MyBase.Columns("Diciembre1")
            Me.columnNoviembre1 = MyBase.Columns("Noviembre1")
            Me.columnOctubre1 = MyBase.Columns("Octubre1")
            Me.columnSeptiembre1 = MyBase.Columns("Septiembre1")
            Me.columnAgosto1 = MyBase.Columns("Agosto1")
            Me.columnJulio1 = MyBase.Columns("Julio1")
            Me.columnJunio1 = MyBase.Columns("Junio1")
            Me.columnMayo1 = MyBase.Columns("Mayo1")
            Me.columnAbril1 = MyBase.Columns("Abril1")
            Me.columnMarzo1 = MyBase.Columns("Marzo1")
            Me.columnFebrero1 = MyBase.Columns("Febrero1")
            Me.columnTotal = MyBase.Columns("Total")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnReferencia = New Global.System.Data.DataColumn("Referencia", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferencia)
            Me.columnNombre = New Global.System.Data.DataColumn("Nombre", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombre)
            Me.columnEnero = New Global.System.Data.DataColumn("Enero", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnero)
            Me.columnFebrero = New Global.System.Data.DataColumn("Febrero", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFebrero)
            Me.columnMarzo = New Global.System.Data.DataColumn("Marzo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMarzo)
            Me.columnAbril = New Global.System.Data.DataColumn("Abril", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbril)
            Me.columnMayo = New Global.System.Data.DataColumn("Mayo", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMayo)
            Me.columnJunio = New Global.System.Data.DataColumn("Junio", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJunio)
            Me.columnJulio = New Global.System.Data.DataColumn("Julio", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJulio)
            Me.columnAgosto = New Global.System.Data.DataColumn("Agosto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgosto)
            Me.columnSeptiembre = New Global.System.Data.DataColumn("Septiembre", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeptiembre)
            Me.columnOctubre = New Global.System.Data.DataColumn("Octubre", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOctubre)
            Me.columnNoviembre = New Global.System.Data.DataColumn("Noviembre", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoviembre)
            Me.columnDiciembre = New Global.System.Data.DataColumn("Diciembre", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiciembre)
            Me.columnEnero1 = New Global.System.Data.DataColumn("Enero1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnero1)
            Me.columnDiciembre1 = New Global.System.Data.DataColumn("Diciembre1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDiciembre1)
            Me.columnNoviembre1 = New Global.System.Data.DataColumn("Noviembre1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNoviembre1)
            Me.columnOctubre1 = New Global.System.Data.DataColumn("Octubre1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOctubre1)
            Me.columnSeptiembre1 = New Global.System.Data.DataColumn("Septiembre1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSeptiembre1)
            Me.columnAgosto1 = New Global.System.Data.DataColumn("Agosto1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAgosto1)
            Me.columnJulio1 = New Global.System.Data.DataColumn("Julio1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJulio1)
            Me.columnJunio1 = New Global.System.Data.DataColumn("Junio1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnJunio1)
            Me.columnMayo1 = New Global.System.Data.DataColumn("Mayo1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMayo1)
            Me.columnAbril1 = New Global.System.Data.DataColumn("Abril1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAbril1)
            Me.columnMarzo1 = New Global.System.Data.DataColumn("Marzo1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMarzo1)
            Me.columnFebrero1 = New Global.System.Data.DataColumn("Febrero1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFebrero1)
            Me.columnTotal = New Global.System.Data.DataColumn("Total", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTotal)
            Me.columnEnero1.Caption = "Enero"
            Me.columnDiciembre1.Caption = "Diciembre"
            Me.columnNoviembre1.Caption = "Noviembre"
            Me.columnOctubre1.Caption = "Octubre"
            Me.columnSeptiembre1.Caption = "Septiembre"
            Me.columnAgosto1.Caption = "Agosto"
            Me.columnJulio1.Caption = "Julio"
            Me.columnJunio1.Caption = "Junio"
            Me.columnMayo1.Caption = "Mayo"
            Me.columnAbril1.Caption = "Abril"
            Me.columnMarzo1.Caption = "Marzo"
            Me.columnFebrero1.Caption = "Febrero"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewEstVentasPedidosAnualRow() As EstVentasPedidosAnualRow
            Return CType(Me.NewRow,EstVentasPedidosAnualRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EstVentasPedidosAnualRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EstVentasPedidosAnualRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent EstVentasPedidosAnualRowChanged(Me, New EstVentasPedidosAnualRowChangeEvent(CType(e.Row,EstVentasPedidosAnualRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent EstVentasPedidosAnualRowChanging(Me, New EstVentasPedidosAnualRowChangeEvent(CType(e.Row,EstVentasPedidosAnualRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent EstVentasPedidosAnualRowDeleted(Me, New EstVentasPedidosAnualRowChangeEvent(CType(e.Row,EstVentasPedidosAnualRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent EstVentasPedidosAnualRowDeleting(Me, New EstVentasPedidosAnualRowChangeEvent(CType(e.Row,EstVentasPedidosAnualRow), e.Action))
        End Sub
        
    End Class
    
End Class
