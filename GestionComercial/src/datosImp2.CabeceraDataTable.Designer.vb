Option Strict Off
Option Explicit On

Partial Public Class datosImp2
    Inherits Global.System.Data.DataSet
    
    Partial Public Class CabeceraDataTable
        Inherits Global.System.Data.TypedTableBase(Of CabeceraRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera28Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera28
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera29Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera29
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera30Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera30
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera31Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera31
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera32
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera33Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera33
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera34Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera34
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera35Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera35
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera36Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera36
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera37Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera37
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera38Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera38
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera39Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera39
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera40Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera40
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera41Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera41
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera42Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera42
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera43Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera43
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera44Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera44
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera45Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera45
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera46Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera46
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera47Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera47
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera48Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera48
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera49Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera49
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Cabecera50Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCabecera50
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As CabeceraRow
            Get
                Return CType(Me.Rows(index),CabeceraRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CabeceraRowChanging As CabeceraRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CabeceraRowChanged As CabeceraRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CabeceraRowDeleting As CabeceraRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event CabeceraRowDeleted As CabeceraRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddCabeceraRow(ByVal row As CabeceraRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddCabeceraRow(ByVal Cabecera1 As String, ByVal Cabecera2 As String, ByVal Cabecera3 As String, ByVal Cabecera4 As String, ByVal Cabecera5 As String, ByVal Cabecera6 As String, ByVal Cabecera7 As String, ByVal Cabecera8 As String, ByVal Cabecera9 As String, ByVal Cabecera10 As String, ByVal Cabecera11 As String, ByVal Cabecera12 As String, ByVal Cabecera13 As String, ByVal Cabecera14 As String, ByVal Cabecera15 As String, ByVal Cabecera16 As String, ByVal Cabecera17 As String, ByVal Cabecera18 As String, ByVal Cabecera19 As String, ByVal Cabecera20 As String, ByVal Cabecera21 As String, ByVal Cabecera22 As String, ByVal Cabecera23 As String, ByVal Cabecera24 As String, ByVal Cabecera25 As String, ByVal Cabecera26 As String, ByVal Cabecera27 As String, ByVal Cabecera28 As String, ByVal Cabecera29 As String, ByVal Cabecera30 As String, ByVal Cabecera31 As String, ByVal Cabecera32 As String, ByVal Cabecera33 As String, ByVal Cabecera34 As String, ByVal Cabecera35 As String, ByVal Cabecera36 As String, ByVal Cabecera37 As String, ByVal Cabecera38 As String, ByVal Cabecera39 As String, ByVal Cabecera40 As String, ByVal Cabecera41 As String, ByVal Cabecera42 As String, ByVal Cabecera43 As String, ByVal Cabecera44 As String, ByVal Cabecera45 As String, ByVal Cabecera46 As String, ByVal Cabecera47 As String, ByVal Cabecera48 As String, ByVal Cabecera49 As String, ByVal Cabecera50 As String) As CabeceraRow
            Dim rowCabeceraRow As CabeceraRow = CType(Me.NewRow,CabeceraRow)
            Dim columnValuesArray() As Object = New Object() {Cabecera1, Cabecera2, Cabecera3, Cabecera4, Cabecera5, Cabecera6, Cabecera7, Cabecera8, Cabecera9, Cabecera10, Cabecera11, Cabecera12, Cabecera13, Cabecera14, Cabecera15, Cabecera16, Cabecera17, Cabecera18, Cabecera19, Cabecera20, Cabecera21, Cabecera22, Cabecera23, Cabecera24, Cabecera25, Cabecera26, Cabecera27, Cabecera28, Cabecera29, Cabecera30, Cabecera31, Cabecera32, Cabecera33, Cabecera34, Cabecera35, Cabecera36, Cabecera37, Cabecera38, Cabecera39, Cabecera40, Cabecera41, Cabecera42, Cabecera43, Cabecera44, Cabecera45, Cabecera46, Cabecera47, Cabecera48, Cabecera49, Cabecera50}
            rowCabeceraRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowCabeceraRow)
            Return rowCabeceraRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As CabeceraDataTable = CType(MyBase.Clone,CabeceraDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New CabeceraDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCabecera1 = MyBase.Columns("Cabecera1")
            Me.columnCabecera2 = MyBase.Columns("Cabecera2")
            Me.columnCabecera3 = MyBase.Columns("Cabecera3")
            Me.columnCabecera4 = MyBase.Columns("Cabecera4")
            Me.columnCabecera5 = MyBase.Columns("Cabecera5")
            Me.columnCabecera6 = MyBase.Columns("Cabecera6")
            Me.columnCabecera7 = MyBase.Columns("Cabecera7")
            Me.columnCabecera8 = MyBase.Columns("Cabecera8")
            Me.columnCabecera9 = MyBase.Columns("Cabecera9")
            Me.columnCabecera10 = MyBase.Columns("Cabecera10")
            Me.columnCabecera11 = MyBase.Columns("Cabecera11")
            Me.columnCabecera12 = MyBase.Columns("Cabecera12")
            Me.columnCabecera13 = MyBase.Columns("Cabecera13")
            Me.columnCabecera14 = MyBase.Columns("Cabecera14")
            Me.columnCabecera15 = MyBase.Columns("Cabecera15")
            Me.columnCabecera16 = MyBase.Columns("Cabecera16")
            Me.columnCabecera17 = MyBase.Columns("Cabecera17")
            Me.columnCabecera18 = MyBase.Columns("Cabecera18")
            Me.columnCabecera19 = MyBase.Columns("Cabecera19")
            Me.columnCabecera20 = MyBase.Columns("Cabecera20")
            Me.columnCabecera21 = MyBase.Columns("Cabecera21")
            Me.columnCabecera22 = MyBase.Columns("Cabecera22")
            Me.columnCabecera23 = MyBase.Columns("Cabecera23")
            Me.columnCabecera24 = MyBase.Columns("Cabecera24")
            Me.columnCabecera25 = MyBase.Columns("Cabecera25")
            Me.columnCabecera26 = MyBase.Columns("Cabecera26")
            Me.columnCabecera27 = MyBase.Columns("Cabecera27")
            Me.columnCabecera28 = MyBase.Columns("Cabecera28")
            Me.columnCabecera29 = MyBase.Columns("Cabecera29")
            Me.columnCabecera30 = MyBase.Columns("Cabecera30")
            Me.columnCabecera31 = MyBase.Columns("Cabecera31")
            Me.columnCabecera32 = MyBase.Columns("Cabecera32")
            Me.columnCabecera33 = MyBase.Columns("Cabecera33")
            Me.columnCabecera34 = MyBase.Columns("Cabecera34")
            Me.columnCabecera35 = MyBase.Columns("Cabecera35")
            Me.columnCabecera36 = MyBase.Columns("Cabecera36")
            Me.columnCabecera37 = MyBase.Columns("Cabecera37")
            Me.columnCabecera38 = MyBase.Columns("Cabecera38")
            Me.columnCabecera39 = MyBase.Columns("Cabecera39")
            Me.columnCabecera40 = MyBase.Columns("Cabecera40")
            Me.columnCabecera41 = MyBase.Columns("Cabecera41")
            Me.columnCabecera42 = MyBase.Columns("Cabecera42")
            Me.columnCabecera43 = MyBase.Columns("Cabecera43")
            Me.columnCabecera44 = MyBase.Columns("Cabecera44")
            Me.columnCabecera45 = MyBase.Columns("Cabecera45")
            Me.columnCabecera46 = MyBase.Columns("Cabecera46")
            Me.columnCabecera47 = MyBase.Columns("Cabecera47")
            Me.columnCabecera48 = MyBase.Columns("Cabecera48")
            Me.columnCabecera49 = MyBase.Columns("Cabecera49")
            Me.columnCabecera50 = MyBase.Columns("Cabecera50")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCabecera1 = New Global.System.Data.DataColumn("Cabecera1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera1)
            Me.columnCabecera2 = New Global.System.Data.DataColumn("Cabecera2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera2)
            Me.columnCabecera3 = New Global.System.Data.DataColumn("Cabecera3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera3)
            Me.columnCabecera4 = New Global.System.Data.DataColumn("Cabecera4", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera4)
            Me.columnCabecera5 = New Global.System.Data.DataColumn("Cabecera5", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera5)
            Me.columnCabecera6 = New Global.System.Data.DataColumn("Cabecera6", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera6)
            Me.columnCabecera7 = New Global.System.Data.DataColumn("Cabecera7", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera7)
            Me.columnCabecera8 = New Global.System.Data.DataColumn("Cabecera8", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera8)
            Me.columnCabecera9 = New Global.System.Data.DataColumn("Cabecera9", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera9)
            Me.columnCabecera10 = New Global.System.Data.DataColumn("Cabecera10", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera10)
            Me.columnCabecera11 = New Global.System.Data.DataColumn("Cabecera11", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera11)
            Me.columnCabecera12 = New Global.System.Data.DataColumn("Cabecera12", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera12)
            Me.columnCabecera13 = New Global.System.Data.DataColumn("Cabecera13", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera13)
            Me.columnCabecera14 = New Global.System.Data.DataColumn("Cabecera14", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera14)
            Me.columnCabecera15 = New Global.System.Data.DataColumn("Cabecera15", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera15)
            Me.columnCabecera16 = New Global.System.Data.DataColumn("Cabecera16", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera16)
            Me.columnCabecera17 = New Global.System.Data.DataColumn("Cabecera17", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera17)
            Me.columnCabecera18 = New Global.System.Data.DataColumn("Cabecera18", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera18)
            Me.columnCabecera19 = New Global.System.Data.DataColumn("Cabecera19", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera19)
            Me.columnCabecera20 = New Global.System.Data.DataColumn("Cabecera20", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera20)
            Me.columnCabecera21 = New Global.System.Data.DataColumn("Cabecera21", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera21)
            Me.columnCabecera22 = New Global.System.Data.DataColumn("Cabecera22", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera22)
            Me.columnCabecera23 = New Global.System.Data.DataColumn("Cabecera23", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera23)
            Me.columnCabecera24 = New Global.System.Data.DataColumn("Cabecera24", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera24)
            Me.columnCabecera25 = New Global.System.Data.DataColumn("Cabecera25", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera25)
            Me.columnCabecera26 = New Global.System.Data.DataColumn("Cabecera26", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera26)
            Me.columnCabecera27 = New Global.System.Data.DataColumn("Cabecera27", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera27)
            Me.columnCabecera28 = New Global.System.Data.DataColumn("Cabecera28", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera28)
            Me.columnCabecera29 = New Global.System.Data.DataColumn("Cabecera29", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera29)
            Me.columnCabecera30 = New Global.System.Data.DataColumn("Cabecera30", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera30)
            Me.columnCabecera31 = New Global.System.Data.DataColumn("Cabecera31", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera31)
            Me.columnCabecera32 = New Global.System.Data.DataColumn("Cabecera32", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera32)
            Me.columnCabecera33 = New Global.System.Data.DataColumn("Cabecera33", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera33)
            Me.columnCabecera34 = New Global.System.Data.DataColumn("Cabecera34", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera34)
            Me.columnCabecera35 = New Global.System.Data.DataColumn("Cabecera35", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera35)
            Me.columnCabecera36 = New Global.System.Data.DataColumn("Cabecera36", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera36)
            Me.columnCabecera37 = New Global.System.Data.DataColumn("Cabecera37", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera37)
            Me.columnCabecera38 = New Global.System.Data.DataColumn("Cabecera38", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera38)
            Me.columnCabecera39 = New Global.System.Data.DataColumn("Cabecera39", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera39)
            Me.columnCabecera40 = New Global.System.Data.DataColumn("Cabecera40", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera40)
            Me.columnCabecera41 = New Global.System.Data.DataColumn("Cabecera41", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera41)
            Me.columnCabecera42 = New Global.System.Data.DataColumn("Cabecera42", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera42)
            Me.columnCabecera43 = New Global.System.Data.DataColumn("Cabecera43", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera43)
            Me.columnCabecera44 = New Global.System.Data.DataColumn("Cabecera44", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera44)
            Me.columnCabecera45 = New Global.System.Data.DataColumn("Cabecera45", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera45)
            Me.columnCabecera46 = New Global.System.Data.DataColumn("Cabecera46", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera46)
            Me.columnCabecera47 = New Global.System.Data.DataColumn("Cabecera47", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera47)
            Me.columnCabecera48 = New Global.System.Data.DataColumn("Cabecera48", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera48)
            Me.columnCabecera49 = New Global.System.Data.DataColumn("Cabecera49", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera49)
            Me.columnCabecera50 = New Global.System.Data.DataColumn("Cabecera50", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCabecera50)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewCabeceraRow() As CabeceraRow
            Return CType(Me.NewRow,CabeceraRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CabeceraRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CabeceraRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent CabeceraRowChanged(Me, New CabeceraRowChangeEvent(CType(e.Row,CabeceraRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent CabeceraRowChanging(Me, New CabeceraRowChangeEvent(CType(e.Row,CabeceraRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent CabeceraRowDeleted(Me, New CabeceraRowChangeEvent(CType(e.Row,CabeceraRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent CabeceraRowDeleting(Me, New CabeceraRowChangeEvent(CType(e.Row,CabeceraRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveCabeceraRow(ByVal row As CabeceraRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
