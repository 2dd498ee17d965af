Option Strict Off
Option Explicit On

Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    Partial Public Class VistaDetallePreparacionPedidosUbicDataTable
        Inherits Global.System.Data.TypedTableBase(Of VistaDetallePreparacionPedidosUbicRow)
        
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
        Public ReadOnly Property BloqueoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBloqueo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CantidadPrepararUbicacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantidadPrepararUbicacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CantidadPreparadaUbicacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantidadPreparadaUbicacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CantidadConfirmadaUbicacionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCantidadConfirmadaUbicacion
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ObservacionesPedidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnObservacionesPedido
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property FechaEntregaPedidoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFechaEntregaPedido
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
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As VistaDetallePreparacionPedidosUbicRow
            Get
                Return CType(Me.Rows(index),VistaDetallePreparacionPedidosUbicRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VistaDetallePreparacionPedidosUbicRowChanging As VistaDetallePreparacionPedidosUbicRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VistaDetallePreparacionPedidosUbicRowChanged As VistaDetallePreparacionPedidosUbicRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VistaDetallePreparacionPedidosUbicRowDeleting As VistaDetallePreparacionPedidosUbicRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event VistaDetallePreparacionPedidosUbicRowDeleted As VistaDetallePreparacionPedidosUbicRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddVistaDetallePreparacionPedidosUbicRow(ByVal row As VistaDetallePreparacionPedidosUbicRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddVistaDetallePreparacionPedidosUbicRow(ByVal NConcepto As Integer, ByVal NArticulo As Integer, ByVal Referencia As String, ByVal Concepto As String, ByVal Talla As String, ByVal Color As String, ByVal CantidadPreparar As Decimal, ByVal CantidadPreparada As Decimal, ByVal Precio As Decimal, ByVal Importe As Decimal, ByVal ImporteConDto1 As Decimal, ByVal Dto As Decimal, ByVal Dto2 As Decimal, ByVal NTipoIva As String, ByVal NombreTipoIva As String, ByVal CodBarras As String, ByVal CodBarras2 As String, ByVal ReferenciaCliente As String, ByVal CodBarrasCliente As String, ByVal ReferenciaProveedor As String, ByVal CodBarrasProveedor As String, ByVal NMedida As String, ByVal CantidadMedida As Decimal, ByVal PorcentajeComision As Decimal, ByVal ValorComision As Decimal, ByVal NPedido As String, ByVal NCliente As String, ByVal NombreCliente As String, ByVal FechaPedido As Date, ByVal Indice As Integer, ByVal Ubicacion As String, ByVal NAlmacen As String, ByVal NombreAlmacen As String, ByVal NPasillo As Integer, ByVal Hilera As Integer, ByVal Altura As Integer, ByVal Bloqueo As Boolean, ByVal CantidadPrepararUbicacion As Decimal, ByVal CantidadPreparadaUbicacion As Decimal, ByVal CantidadConfirmadaUbicacion As Decimal, ByVal ObservacionesPedido As String, ByVal FechaEntregaPedido As Date, ByVal NMotivoDevolucion As Integer, ByVal ReferenciaMotivoDevolucion As String, ByVal NombreMotivoDevolucion As String) As VistaDetallePreparacionPedidosUbicRow
            Dim rowVistaDetallePreparacionPedidosUbicRow As VistaDetallePreparacionPedidosUbicRow = CType(Me.NewRow,VistaDetallePreparacionPedidosUbicRow)
            Dim columnValuesArray() As Object = New Object() {NConcepto, NArticulo, Referencia, Concepto, Talla, Color, CantidadPreparar, CantidadPreparada, Precio, Importe, ImporteConDto1, Dto, Dto2, NTipoIva, NombreTipoIva, CodBarras, CodBarras2, ReferenciaCliente, CodBarrasCliente, ReferenciaProveedor, CodBarrasProveedor, NMedida, CantidadMedida, PorcentajeComision, ValorComision, NPedido, NCliente, NombreCliente, FechaPedido, Indice, Ubicacion, NAlmacen, NombreAlmacen, NPasillo, Hilera, Altura, Bloqueo, CantidadPrepararUbicacion, CantidadPreparadaUbicacion, CantidadConfirmadaUbicacion, ObservacionesPedido, FechaEntregaPedido, NMotivoDevolucion, ReferenciaMotivoDevolucion, NombreMotivoDevolucion}
            rowVistaDetallePreparacionPedidosUbicRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowVistaDetallePreparacionPedidosUbicRow)
            Return rowVistaDetallePreparacionPedidosUbicRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As VistaDetallePreparacionPedidosUbicDataTable = CType(MyBase.Clone,VistaDetallePreparacionPedidosUbicDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New VistaDetallePreparacionPedidosUbicDataTable()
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
            Me.columnCantidadPreparar = MyBase.Columns("CantidadPreparar")
            Me.columnCantidadPreparada = MyBase.Columns("CantidadPreparada")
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
            Me.columnNPedido = MyBase.Columns("NPedido")
            Me.columnNCliente = MyBase.Columns("NCliente")
            Me.columnNombreCliente = MyBase.Columns("NombreCliente")
            Me.columnFechaPedido = MyBase.Columns("FechaPedido")
            Me.columnIndice = MyBase.Columns("Indice")
            Me.columnUbicacion = MyBase.Columns("Ubicacion")
            Me.columnNAlmacen = MyBase.Columns("NAlmacen")
            Me.columnNombreAlmacen = MyBase.Columns("NombreAlmacen")
            Me.columnNPasillo = MyBase.Columns("NPasillo")
            Me.columnHilera = MyBase.Columns("Hilera")
            Me.columnAltura = MyBase.Columns("Altura")
            Me.columnBloqueo = MyBase.Columns("Bloqueo")
            Me.columnCantidadPrepararUbicacion = MyBase.Columns("CantidadPrepararUbicacion")
            Me.columnCantidadPreparadaUbicacion = MyBase.Columns("CantidadPreparadaUbicacion")
            Me.columnCantidadConfirmadaUbicacion = MyBase.Columns("CantidadConfirmadaUbicacion")
            Me.columnObservacionesPedido = MyBase.Columns("ObservacionesPedido")
            Me.columnFechaEntregaPedido = MyBase.Columns("FechaEntregaPedido")
            Me.columnNMotivoDevolucion = MyBase.Columns("NMotivoDevolucion")
            Me.columnReferenciaMotivoDevolucion = MyBase.Columns("ReferenciaMotivoDevolucion")
            Me.columnNombreMotivoDevolucion = MyBase.Columns("NombreMotivoDevolucion")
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
            Me.columnCantidadPreparar = New Global.System.Data.DataColumn("CantidadPreparar", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantidadPreparar)
            Me.columnCantidadPreparada = New Global.System.Data.DataColumn("CantidadPreparada", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantidadPreparada)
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
            Me.columnNPedido = New Global.System.Data.DataColumn("NPedido", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPedido)
            Me.columnNCliente = New Global.System.Data.DataColumn("NCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNCliente)
            Me.columnNombreCliente = New Global.System.Data.DataColumn("NombreCliente", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreCliente)
            Me.columnFechaPedido = New Global.System.Data.DataColumn("FechaPedido", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaPedido)
            Me.columnIndice = New Global.System.Data.DataColumn("Indice", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIndice)
            Me.columnUbicacion = New Global.System.Data.DataColumn("Ubicacion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUbicacion)
            Me.columnNAlmacen = New Global.System.Data.DataColumn("NAlmacen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNAlmacen)
            Me.columnNombreAlmacen = New Global.System.Data.DataColumn("NombreAlmacen", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreAlmacen)
            Me.columnNPasillo = New Global.System.Data.DataColumn("NPasillo", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNPasillo)
            Me.columnHilera = New Global.System.Data.DataColumn("Hilera", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHilera)
            Me.columnAltura = New Global.System.Data.DataColumn("Altura", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAltura)
            Me.columnBloqueo = New Global.System.Data.DataColumn("Bloqueo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBloqueo)
            Me.columnCantidadPrepararUbicacion = New Global.System.Data.DataColumn("CantidadPrepararUbicacion", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantidadPrepararUbicacion)
            Me.columnCantidadPreparadaUbicacion = New Global.System.Data.DataColumn("CantidadPreparadaUbicacion", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantidadPreparadaUbicacion)
            Me.columnCantidadConfirmadaUbicacion = New Global.System.Data.DataColumn("CantidadConfirmadaUbicacion", GetType(Decimal), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantidadConfirmadaUbicacion)
            Me.columnObservacionesPedido = New Global.System.Data.DataColumn("ObservacionesPedido", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObservacionesPedido)
            Me.columnFechaEntregaPedido = New Global.System.Data.DataColumn("FechaEntregaPedido", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFechaEntregaPedido)
            Me.columnNMotivoDevolucion = New Global.System.Data.DataColumn("NMotivoDevolucion", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNMotivoDevolucion)
            Me.columnReferenciaMotivoDevolucion = New Global.System.Data.DataColumn("ReferenciaMotivoDevolucion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReferenciaMotivoDevolucion)
            Me.columnNombreMotivoDevolucion = New Global.System.Data.DataColumn("NombreMotivoDevolucion", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNombreMotivoDevolucion)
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
            Me.columnCantidadPreparar.DefaultValue = CType(0,Decimal)
            Me.columnCantidadPreparada.DefaultValue = CType(0,Decimal)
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
            Me.columnNPedido.DefaultValue = CType("",String)
            Me.columnNCliente.Caption = "NProveedor"
            Me.columnNCliente.DefaultValue = CType("",String)
            Me.columnNombreCliente.Caption = "NombreProveedor"
            Me.columnNombreCliente.DefaultValue = CType("",String)
            Me.columnIndice.DefaultValue = CType(0,Integer)
            Me.columnUbicacion.DefaultValue = CType("",String)
            Me.columnNAlmacen.DefaultValue = CType("",String)
            Me.columnNombreAlmacen.DefaultValue = CType("",String)
            Me.columnNPasillo.DefaultValue = CType(0,Integer)
            Me.columnHilera.DefaultValue = CType(0,Integer)
            Me.columnAltura.DefaultValue = CType(0,Integer)
            Me.columnBloqueo.DefaultValue = CType(false,Boolean)
            Me.columnCantidadPrepararUbicacion.DefaultValue = CType(0,Decimal)
            Me.columnCantidadPreparadaUbicacion.DefaultValue = CType(0,Decimal)
            Me.columnCantidadConfirmadaUbicacion.DefaultValue = CType(0,Decimal)
            Me.columnObservacionesPedido.DefaultValue = CType("0",String)
            Me.columnFechaEntregaPedido.DefaultValue = CType(columnFechaEntregaPedido_defaultValue,Date)
            Me.columnNMotivoDevolucion.DefaultValue = CType(0,Integer)
            Me.columnReferenciaMotivoDevolucion.DefaultValue = CType("",String)
            Me.columnNombreMotivoDevolucion.DefaultValue = CType("",String)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewVistaDetallePreparacionPedidosUbicRow() As VistaDetallePreparacionPedidosUbicRow
            Return CType(Me.NewRow,VistaDetallePreparacionPedidosUbicRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New VistaDetallePreparacionPedidosUbicRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(VistaDetallePreparacionPedidosUbicRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.VistaDetallePreparacionPedidosUbicRowChangedEvent) Is Nothing) Then
                RaiseEvent VistaDetallePreparacionPedidosUbicRowChanged(Me, New VistaDetallePreparacionPedidosUbicRowChangeEvent(CType(e.Row,VistaDetallePreparacionPedidosUbicRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.VistaDetallePreparacionPedidosUbicRowChangingEvent) Is Nothing) Then
                RaiseEvent VistaDetallePreparacionPedidosUbicRowChanging(Me, New VistaDetallePreparacionPedidosUbicRowChangeEvent(CType(e.Row,VistaDetallePreparacionPedidosUbicRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
