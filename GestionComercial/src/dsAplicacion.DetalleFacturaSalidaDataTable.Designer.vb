Option Strict Off
Option Explicit On

Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DetalleFacturaSalidaDataTable
        Inherits Global.System.Data.TypedTableBase(Of DetalleFacturaSalidaRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnColor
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
        Public ReadOnly Property PrecioColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPrecio
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ImporteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporte
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ImporteConDto1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnImporteConDto1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DtoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDto
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Dto2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnDto2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NTipoIvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNTipoIva
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NombreTipoIvaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreTipoIva
            End Get
        End Property
        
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
        Public ReadOnly Property NMotivoDevolucionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNMotivoDevolucion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ReferenciaMotivoDevolucionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnReferenciaMotivoDevolucion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NombreMotivoDevolucionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNombreMotivoDevolucion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property NAlbaranColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnNAlbaran
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CosteArticuloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCosteArticulo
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CodigoIntrastatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCodigoIntrastat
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DetalleFacturaSalidaRow
            Get
                Return CType(Me.Rows(index),DetalleFacturaSalidaRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDetalleFacturaSalidaRow(ByVal row As DetalleFacturaSalidaRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDetalleFacturaSalidaRow( _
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
                    ByVal NMotivoDevolucion As Integer,  _
                    ByVal ReferenciaMotivoDevolucion As String,  _
                    ByVal NombreMotivoDevolucion As String,  _
                    ByVal NAlbaran As String,  _
                    ByVal CosteArticulo As Double,  _
                    ByVal PrecioTarifa As Decimal,  _
                    ByVal PrecioOfertaTarifa As Decimal,  _
                    ByVal OfertaActivaTarifa As Boolean,  _
                    ByVal CodigoIntrastat As String) As DetalleFacturaSalidaRow
            Dim rowDetalleFacturaSalidaRow As DetalleFacturaSalidaRow = CType(Me.NewRow,DetalleFacturaSalidaRow)
            Dim columnValuesArray() As Object = New Object() {NConcepto, NArticulo, Referencia, Concepto, Talla, Color, Cantidad, Precio, Importe, ImporteConDto1, Dto, Dto2, NTipoIva, NombreTipoIva, CodBarras, CodBarras2, ReferenciaCliente, CodBarrasCliente, ReferenciaProveedor, CodBarrasProveedor, NMedida, CantidadMedida, PorcentajeComision, ValorComision, NCliente, NombreCliente, NMotivoDevolucion, ReferenciaMotivoDevolucion, NombreMotivoDevolucion, NAlbaran, CosteArticulo, PrecioTarifa, PrecioOfertaTarifa, OfertaActivaTarifa, CodigoIntrastat}
            rowDetalleFacturaSalidaRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDetalleFacturaSalidaRow)
            Return rowDetalleFacturaSalidaRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DetalleFacturaSalidaDataTable = CType(MyBase.Clone,DetalleFacturaSalidaDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DetalleFacturaSalidaDataTable()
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
            Me.columnNMotivoDevolucion = MyBase.Columns("NMotivoDevolucion")
            Me.columnReferenciaMotivoDevolucion = MyBase.Columns("ReferenciaMotivoDevolucion")
            Me.columnNombreMotivoDevolucion = MyBase.Columns("NombreMotivoDevolucion")
            Me.columnNAlbaran = MyBase.Columns("NAlbaran")
            Me.columnCosteArticulo = MyBase.Columns("CosteArticulo")
            Me.columnPrecioTarifa = MyBase.Columns("PrecioTarifa")
            Me.columnPrecioOfertaTarifa = MyBase.Columns("PrecioOfertaTarifa")
            Me.columnOfertaActivaTarifa = MyBase.Columns("OfertaActivaTarifa")
            Me.columnCodigoIntrastat = MyBase.Columns("CodigoIntrastat")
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
            Me.columnNMotivoDevolucion = New Global.System.Data.DataColumn("NMotivoDevolucion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMotivoDevolucion)
            Me.columnReferenciaMotivoDevolucion = New Global.System.Data.DataColumn("ReferenciaMotivoDevolucion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferenciaMotivoDevolucion)
            Me.columnNombreMotivoDevolucion = New Global.System.Data.DataColumn("NombreMotivoDevolucion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreMotivoDevolucion)
            Me.columnNAlbaran = New Global.System.Data.DataColumn("NAlbaran", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAlbaran)
            Me.columnCosteArticulo = New Global.System.Data.DataColumn("CosteArticulo", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCosteArticulo)
            Me.columnPrecioTarifa = New Global.System.Data.DataColumn("PrecioTarifa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrecioTarifa)
            Me.columnPrecioOfertaTarifa = New Global.System.Data.DataColumn("PrecioOfertaTarifa", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPrecioOfertaTarifa)
            Me.columnOfertaActivaTarifa = New Global.System.Data.DataColumn("OfertaActivaTarifa", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOfertaActivaTarifa)
            Me.columnCodigoIntrastat = New Global.System.Data.DataColumn("CodigoIntrastat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCodigoIntrastat)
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
            Me.columnImporteConDto1.DefaultValue = CType(0,Decimal)
            Me.columnDto.DefaultValue = CType(0,Decimal)
            Me.columnDto2.DefaultValue = CType(0,Decimal)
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
            Me.columnCantidadMedida.DefaultValue = CType(1,Decimal)
            Me.columnPorcentajeComision.DefaultValue = CType(0,Decimal)
            Me.columnValorComision.DefaultValue = CType(0,Decimal)
            Me.columnNCliente.Caption = "NProveedor"
            Me.columnNCliente.DefaultValue = CType("",String)
            Me.columnNombreCliente.Caption = "NombreProveedor"
            Me.columnNombreCliente.DefaultValue = CType("",String)
            Me.columnNMotivoDevolucion.DefaultValue = CType(0,Integer)
            Me.columnReferenciaMotivoDevolucion.DefaultValue = CType("",String)
            Me.columnNombreMotivoDevolucion.DefaultValue = CType("",String)
            Me.columnNAlbaran.DefaultValue = CType("",String)
            Me.columnCosteArticulo.DefaultValue = CType(0,Double)
            Me.columnPrecioTarifa.DefaultValue = CType(0,Decimal)
            Me.columnPrecioOfertaTarifa.DefaultValue = CType(0,Decimal)
            Me.columnOfertaActivaTarifa.DefaultValue = CType(false,Boolean)
            Me.columnCodigoIntrastat.DefaultValue = CType("",String)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDetalleFacturaSalidaRow() As DetalleFacturaSalidaRow
            Return CType(Me.NewRow,DetalleFacturaSalidaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DetalleFacturaSalidaRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DetalleFacturaSalidaRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            RaiseEvent DetalleFacturaSalidaRowChanged(Me, New DetalleFacturaSalidaRowChangeEvent(CType(e.Row,DetalleFacturaSalidaRow), e.Action))
        End Sub
        
    End Class
    
End Class
