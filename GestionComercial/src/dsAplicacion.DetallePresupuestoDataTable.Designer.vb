Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DetallePresupuestoDataTable
        Inherits Global.System.Data.TypedTableBase(Of DetallePresupuestoRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodBarrasColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodBarras
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodBarras2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodBarras2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReferenciaClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferenciaCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodBarrasClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodBarrasCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReferenciaProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferenciaProveedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodBarrasProveedorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodBarrasProveedor
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NMedidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNMedida
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CantidadMedidaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantidadMedida
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PorcentajeComisionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPorcentajeComision
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ValorComisionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnValorComision
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NombreClienteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreCliente
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrecioDivisaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrecioDivisa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ImporteDivisaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporteDivisa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ImporteConDto1DivisaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporteConDto1Divisa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ErrorTextDataGridColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnErrorTextDataGrid
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrecioTarifaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrecioTarifa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PrecioOfertaTarifaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrecioOfertaTarifa
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OfertaActivaTarifaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOfertaActivaTarifa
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DetallePresupuestoRow
            Get
                Return CType(Me.Rows(index),DetallePresupuestoRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDetallePresupuestoRow(ByVal row As DetallePresupuestoRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDetallePresupuestoRow( _
                    ByVal NConcepto As Integer,  _
                    ByVal NArticulo As Integer,  _
                    ByVal Referencia As String,  _
                    ByVal Concepto As String,  _
                    ByVal Talla As String,  _
                    ByVal Color As String,  _
                    ByVal Cantidad As Decimal,  _
                    ByVal Precio As Decimal,  _
                    ByVal Importe As Decimal,  _
                    ByVal ImporteConDto1 As Decimal,  _
                    ByVal Dto As Decimal,  _
                    ByVal Dto2 As Decimal,  _
                    ByVal NTipoIva As String,  _
                    ByVal NombreTipoIva As String,  _
                    ByVal CodBarras As String,  _
                    ByVal CodBarras2 As String,  _
                    ByVal ReferenciaCliente As String,  _
                    ByVal CodBarrasCliente As String,  _
                    ByVal ReferenciaProveedor As String,  _
                    ByVal CodBarrasProveedor As String,  _
                    ByVal NMedida As String,  _
                    ByVal CantidadMedida As Decimal,  _
                    ByVal PorcentajeComision As Decimal,  _
                    ByVal ValorComision As Decimal,  _
                    ByVal NCliente As String,  _
                    ByVal NombreCliente As String,  _
                    ByVal PrecioDivisa As Decimal,  _
                    ByVal ImporteDivisa As Decimal,  _
                    ByVal ImporteConDto1Divisa As Decimal,  _
                    ByVal ErrorTextDataGrid As String,  _
                    ByVal PrecioTarifa As Decimal,  _
                    ByVal PrecioOfertaTarifa As Decimal,  _
                    ByVal OfertaActivaTarifa As Boolean) As DetallePresupuestoRow
            Dim rowDetallePresupuestoRow As DetallePresupuestoRow = CType(Me.NewRow,DetallePresupuestoRow)
            Dim columnValuesArray() As Object = New Object() {NConcepto, NArticulo, Referencia, Concepto, Talla, Color, Cantidad, Precio, Importe, ImporteConDto1, Dto, Dto2, NTipoIva, NombreTipoIva, CodBarras, CodBarras2, ReferenciaCliente, CodBarrasCliente, ReferenciaProveedor, CodBarrasProveedor, NMedida, CantidadMedida, PorcentajeComision, ValorComision, NCliente, NombreCliente, PrecioDivisa, ImporteDivisa, ImporteConDto1Divisa, ErrorTextDataGrid, PrecioTarifa, PrecioOfertaTarifa, OfertaActivaTarifa}
            rowDetallePresupuestoRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDetallePresupuestoRow)
            Return rowDetallePresupuestoRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DetallePresupuestoDataTable = CType(MyBase.Clone,DetallePresupuestoDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DetallePresupuestoDataTable()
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
            Me.columnImporteConDto1 = MyBase.Columns("ImporteConDto1")
            Me.columnDto = MyBase.Columns("Dto")
            Me.columnDto2 = MyBase.Columns("Dto2")
            Me.columnNTipoIva = MyBase.Columns("NTipoIva")
            Me.columnNombreTipoIva = MyBase.Columns("NombreTipoIva")
            Me.columnCodBarras = MyBase.Columns("CodBarras")
            Me.columnCodBarras2 = MyBase.Columns("CodBarras2")
            Me.columnReferenciaCliente = MyBase.Columns("ReferenciaCliente")
            Me.columnCodBarrasCliente = MyBase.Columns("CodBarrasCliente")
            Me.columnReferenciaProveedor = MyBase.Columns("ReferenciaProveedor")
            Me.columnCodBarrasProveedor = MyBase.Columns("CodBarrasProveedor")
            Me.columnNMedida = MyBase.Columns("NMedida")
            Me.columnCantidadMedida = MyBase.Columns("CantidadMedida")
            Me.columnPorcentajeComision = MyBase.Columns("PorcentajeComision")
            Me.columnValorComision = MyBase.Columns("ValorComision")
            Me.columnNCliente = MyBase.Columns("NCliente")
            Me.columnNombreCliente = MyBase.Columns("NombreCliente")
            Me.columnPrecioDivisa = MyBase.Columns("PrecioDivisa")
            Me.columnImporteDivisa = MyBase.Columns("ImporteDivisa")
            Me.columnImporteConDto1Divisa = MyBase.Columns("ImporteConDto1Divisa")
            Me.columnErrorTextDataGrid = MyBase.Columns("ErrorTextDataGrid")
            Me.columnPrecioTarifa = MyBase.Columns("PrecioTarifa")
            Me.columnPrecioOfertaTarifa = MyBase.Columns("PrecioOfertaTarifa")
            Me.columnOfertaActivaTarifa = MyBase.Columns("OfertaActivaTarifa")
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
            Me.columnImporteConDto1 = New Global.System.Data.DataColumn("ImporteConDto1", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporteConDto1)
            Me.columnDto = New Global.System.Data.DataColumn("Dto", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDto)
            Me.columnDto2 = New Global.System.Data.DataColumn("Dto2", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDto2)
            Me.columnNTipoIva = New Global.System.Data.DataColumn("NTipoIva", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNTipoIva)
            Me.columnNombreTipoIva = New Global.System.Data.DataColumn("NombreTipoIva", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreTipoIva)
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
            Me.columnPorcentajeComision = New Global.System.Data.DataColumn("PorcentajeComision", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPorcentajeComision)
            Me.columnValorComision = New Global.System.Data.DataColumn("ValorComision", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValorComision)
            Me.columnNCliente = New Global.System.Data.DataColumn("NCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCliente)
            Me.columnNombreCliente = New Global.System.Data.DataColumn("NombreCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreCliente)
            Me.columnPrecioDivisa = New Global.System.Data.DataColumn("PrecioDivisa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrecioDivisa)
            Me.columnImporteDivisa = New Global.System.Data.DataColumn("ImporteDivisa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporteDivisa)
            Me.columnImporteConDto1Divisa = New Global.System.Data.DataColumn("ImporteConDto1Divisa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnImporteConDto1Divisa)
            Me.columnErrorTextDataGrid = New Global.System.Data.DataColumn("ErrorTextDataGrid", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnErrorTextDataGrid)
            Me.columnPrecioTarifa = New Global.System.Data.DataColumn("PrecioTarifa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrecioTarifa)
            Me.columnPrecioOfertaTarifa = New Global.System.Data.DataColumn("PrecioOfertaTarifa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrecioOfertaTarifa)
            Me.columnOfertaActivaTarifa = New Global.System.Data.DataColumn("OfertaActivaTarifa", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertaActivaTarifa)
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
            Me.columnCantidad.DefaultValue = System.Decimal.Parse("0", Global.System.Globalization.CultureInfo.InvariantCulture)
            Me.columnPrecio.DefaultValue = System.Decimal.Parse("0", Global.System.Globalization.CultureInfo.InvariantCulture)
            Me.columnImporte.DefaultValue = System.Decimal.Parse("0", Global.System.Globalization.CultureInfo.InvariantCulture)
            Me.columnImporteConDto1.DefaultValue = System.Decimal.Parse("0", Global.System.Globalization.CultureInfo.InvariantCulture)
            Me.columnDto.DefaultValue = System.Decimal.Parse("0", Global.System.Globalization.CultureInfo.InvariantCulture)
            Me.columnDto2.DefaultValue = System.Decimal.Parse("0", Global.System.Globalization.CultureInfo.InvariantCulture)
            Me.columnNTipoIva.DefaultValue = CType("",String)
            Me.columnNTipoIva.MaxLength = 2
            Me.columnNombreTipoIva.DefaultValue = CType("",String)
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
            Me.columnCantidadMedida.DefaultValue = System.Decimal.Parse("1", Global.System.Globalization.CultureInfo.InvariantCulture)
            Me.columnPorcentajeComision.DefaultValue = System.Decimal.Parse("0", Global.System.Globalization.CultureInfo.InvariantCulture)
            Me.columnValorComision.DefaultValue = System.Decimal.Parse("0", Global.System.Globalization.CultureInfo.InvariantCulture)
            Me.columnNCliente.Caption = "NProveedor"
            Me.columnNCliente.DefaultValue = CType("",String)
            Me.columnNombreCliente.Caption = "NombreProveedor"
            Me.columnNombreCliente.DefaultValue = CType("",String)
            Me.columnErrorTextDataGrid.DefaultValue = CType("",String)
            Me.columnPrecioTarifa.DefaultValue = System.Decimal.Parse("0", Global.System.Globalization.CultureInfo.InvariantCulture)
            Me.columnPrecioOfertaTarifa.DefaultValue = System.Decimal.Parse("0", Global.System.Globalization.CultureInfo.InvariantCulture)
            Me.columnOfertaActivaTarifa.DefaultValue = CType(false,Boolean)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDetallePresupuestoRow() As DetallePresupuestoRow
            Return CType(Me.NewRow,DetallePresupuestoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DetallePresupuestoRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DetallePresupuestoRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DetallePresupuestoRowChanged(Me, New DetallePresupuestoRowChangeEvent(CType(e.Row,DetallePresupuestoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent DetallePresupuestoRowChanging(Me, New DetallePresupuestoRowChangeEvent(CType(e.Row,DetallePresupuestoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent DetallePresupuestoRowDeleted(Me, New DetallePresupuestoRowChangeEvent(CType(e.Row,DetallePresupuestoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent DetallePresupuestoRowDeleting(Me, New DetallePresupuestoRowChangeEvent(CType(e.Row,DetallePresupuestoRow), e.Action))
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDetallePresupuestoRow(ByVal row As DetallePresupuestoRow)
            Me.Rows.Remove(row)
        End Sub
        
    End Class
    
End Class
