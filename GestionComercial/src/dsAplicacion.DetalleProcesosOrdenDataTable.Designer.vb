Option Strict Off
Option Explicit On

Partial Public Class dsAplicacion
    Inherits Global.System.Data.DataSet
    
    Partial Public Class DetalleProcesosOrdenDataTable
        Inherits Global.System.Data.TypedTableBase(Of DetalleProcesosOrdenRow)
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EstadoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEstado
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OcultarNivelesSaldoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOcultarNivelesSaldo
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property EspecificarMotivoSaldoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEspecificarMotivoSaldo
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As DetalleProcesosOrdenRow
            Get
                Return CType(Me.Rows(index),DetalleProcesosOrdenRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DetalleProcesosOrdenRowChanging As DetalleProcesosOrdenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DetalleProcesosOrdenRowChanged As DetalleProcesosOrdenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DetalleProcesosOrdenRowDeleting As DetalleProcesosOrdenRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event DetalleProcesosOrdenRowDeleted As DetalleProcesosOrdenRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddDetalleProcesosOrdenRow(ByVal row As DetalleProcesosOrdenRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddDetalleProcesosOrdenRow( _
                    ByVal IDLineaArticulo As Long,  _
                    ByVal NProceso As Long,  _
                    ByVal Proceso As String,  _
                    ByVal Creacion As Boolean,  _
                    ByVal Validacion As Boolean,  _
                    ByVal Envase1 As Boolean,  _
                    ByVal Envase2 As Boolean,  _
                    ByVal Envase3 As Boolean,  _
                    ByVal Finalizacion As Boolean,  _
                    ByVal NomEnvase1 As String,  _
                    ByVal NomEnvase2 As String,  _
                    ByVal NomEnvase3 As String,  _
                    ByVal CreacionAutomaticaEnvase1 As Boolean,  _
                    ByVal CreacionAutomaticaEnvase2 As Boolean,  _
                    ByVal CreacionAutomaticaEnvase3 As Boolean,  _
                    ByVal CantidadAutomaticaEnvase1 As Long,  _
                    ByVal CantidadAutomaticaEnvase2 As Long,  _
                    ByVal CantidadAutomaticaEnvase3 As Long,  _
                    ByVal OrdenProceso As Short,  _
                    ByVal TipoProceso As Short,  _
                    ByVal EtiquetadoUnidad As Boolean,  _
                    ByVal EtiquetadoEnvase1 As Boolean,  _
                    ByVal EtiquetadoEnvase2 As Boolean,  _
                    ByVal EtiquetadoEnvase3 As Boolean,  _
                    ByVal NProveedor As String,  _
                    ByVal Proveedor As String,  _
                    ByVal ObservacionesProveedor As String,  _
                    ByVal ConexionMaquinas As Boolean,  _
                    ByVal EspecificarUnidadesMolde As Boolean,  _
                    ByVal Estado As Short,  _
                    ByVal OcultarNivelesSaldo As Boolean,  _
                    ByVal EspecificarMotivoSaldo As Boolean) As DetalleProcesosOrdenRow
            Dim rowDetalleProcesosOrdenRow As DetalleProcesosOrdenRow = CType(Me.NewRow,DetalleProcesosOrdenRow)
            Dim columnValuesArray() As Object = New Object() {IDLineaArticulo, NProceso, Proceso, Creacion, Validacion, Envase1, Envase2, Envase3, Finalizacion, NomEnvase1, NomEnvase2, NomEnvase3, CreacionAutomaticaEnvase1, CreacionAutomaticaEnvase2, CreacionAutomaticaEnvase3, CantidadAutomaticaEnvase1, CantidadAutomaticaEnvase2, CantidadAutomaticaEnvase3, OrdenProceso, TipoProceso, EtiquetadoUnidad, EtiquetadoEnvase1, EtiquetadoEnvase2, EtiquetadoEnvase3, NProveedor, Proveedor, ObservacionesProveedor, ConexionMaquinas, EspecificarUnidadesMolde, Estado, OcultarNivelesSaldo, EspecificarMotivoSaldo}
            rowDetalleProcesosOrdenRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowDetalleProcesosOrdenRow)
            Return rowDetalleProcesosOrdenRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As DetalleProcesosOrdenDataTable = CType(MyBase.Clone,DetalleProcesosOrdenDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New DetalleProcesosOrdenDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnIDLineaArticulo = MyBase.Columns("IDLineaArticulo")
            Me.columnNProceso = MyBase.Columns("NProceso")
            Me.columnProceso = MyBase.Columns("Proceso")
            Me.columnCreacion = MyBase.Columns("Creacion")
            Me.columnValidacion = MyBase.Columns("Validacion")
            Me.columnEnvase1 = MyBase.Columns("Envase1")
            Me.columnEnvase2 = MyBase.Columns("Envase2")
            Me.columnEnvase3 = MyBase.Columns("Envase3")
            Me.columnFinalizacion = MyBase.Columns("Finalizacion")
            Me.columnNomEnvase1 = MyBase.Columns("NomEnvase1")
            Me.columnNomEnvase2 = MyBase.Columns("NomEnvase2")
            Me.columnNomEnvase3 = MyBase.Columns("NomEnvase3")
            Me.columnCreacionAutomaticaEnvase1 = MyBase.Columns("CreacionAutomaticaEnvase1")
            Me.columnCreacionAutomaticaEnvase2 = MyBase.Columns("CreacionAutomaticaEnvase2")
            Me.columnCreacionAutomaticaEnvase3 = MyBase.Columns("CreacionAutomaticaEnvase3")
            Me.columnCantidadAutomaticaEnvase1 = MyBase.Columns("CantidadAutomaticaEnvase1")
            Me.columnCantidadAutomaticaEnvase2 = MyBase.Columns("CantidadAutomaticaEnvase2")
            Me.columnCantidadAutomaticaEnvase3 = MyBase.Columns("CantidadAutomaticaEnvase3")
            Me.columnOrdenProceso = MyBase.Columns("OrdenProceso")
            Me.columnTipoProceso = MyBase.Columns("TipoProceso")
            Me.columnEtiquetadoUnidad = MyBase.Columns("EtiquetadoUnidad")
            Me.columnEtiquetadoEnvase1 = MyBase.Columns("EtiquetadoEnvase1")
            Me.columnEtiquetadoEnvase2 = MyBase.Columns("EtiquetadoEnvase2")
            Me.columnEtiquetadoEnvase3 = MyBase.Columns("EtiquetadoEnvase3")
            Me.columnNProveedor = MyBase.Columns("NProveedor")
            Me.columnProveedor = MyBase.Columns("Proveedor")
            Me.columnObservacionesProveedor = MyBase.Columns("ObservacionesProveedor")
            Me.columnConexionMaquinas = MyBase.Columns("ConexionMaquinas")
            Me.columnEspecificarUnidadesMolde = MyBase.Columns("EspecificarUnidadesMolde")
            Me.columnEstado = MyBase.Columns("Estado")
            Me.columnOcultarNivelesSaldo = MyBase.Columns("OcultarNivelesSaldo")
            Me.columnEspecificarMotivoSaldo = MyBase.Columns("EspecificarMotivoSaldo")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnIDLineaArticulo = New Global.System.Data.DataColumn("IDLineaArticulo", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIDLineaArticulo)
            Me.columnNProceso = New Global.System.Data.DataColumn("NProceso", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNProceso)
            Me.columnProceso = New Global.System.Data.DataColumn("Proceso", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProceso)
            Me.columnCreacion = New Global.System.Data.DataColumn("Creacion", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreacion)
            Me.columnValidacion = New Global.System.Data.DataColumn("Validacion", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnValidacion)
            Me.columnEnvase1 = New Global.System.Data.DataColumn("Envase1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnvase1)
            Me.columnEnvase2 = New Global.System.Data.DataColumn("Envase2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnvase2)
            Me.columnEnvase3 = New Global.System.Data.DataColumn("Envase3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEnvase3)
            Me.columnFinalizacion = New Global.System.Data.DataColumn("Finalizacion", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFinalizacion)
            Me.columnNomEnvase1 = New Global.System.Data.DataColumn("NomEnvase1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomEnvase1)
            Me.columnNomEnvase2 = New Global.System.Data.DataColumn("NomEnvase2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomEnvase2)
            Me.columnNomEnvase3 = New Global.System.Data.DataColumn("NomEnvase3", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNomEnvase3)
            Me.columnCreacionAutomaticaEnvase1 = New Global.System.Data.DataColumn("CreacionAutomaticaEnvase1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreacionAutomaticaEnvase1)
            Me.columnCreacionAutomaticaEnvase2 = New Global.System.Data.DataColumn("CreacionAutomaticaEnvase2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreacionAutomaticaEnvase2)
            Me.columnCreacionAutomaticaEnvase3 = New Global.System.Data.DataColumn("CreacionAutomaticaEnvase3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCreacionAutomaticaEnvase3)
            Me.columnCantidadAutomaticaEnvase1 = New Global.System.Data.DataColumn("CantidadAutomaticaEnvase1", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantidadAutomaticaEnvase1)
            Me.columnCantidadAutomaticaEnvase2 = New Global.System.Data.DataColumn("CantidadAutomaticaEnvase2", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantidadAutomaticaEnvase2)
            Me.columnCantidadAutomaticaEnvase3 = New Global.System.Data.DataColumn("CantidadAutomaticaEnvase3", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCantidadAutomaticaEnvase3)
            Me.columnOrdenProceso = New Global.System.Data.DataColumn("OrdenProceso", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOrdenProceso)
            Me.columnTipoProceso = New Global.System.Data.DataColumn("TipoProceso", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTipoProceso)
            Me.columnEtiquetadoUnidad = New Global.System.Data.DataColumn("EtiquetadoUnidad", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEtiquetadoUnidad)
            Me.columnEtiquetadoEnvase1 = New Global.System.Data.DataColumn("EtiquetadoEnvase1", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEtiquetadoEnvase1)
            Me.columnEtiquetadoEnvase2 = New Global.System.Data.DataColumn("EtiquetadoEnvase2", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEtiquetadoEnvase2)
            Me.columnEtiquetadoEnvase3 = New Global.System.Data.DataColumn("EtiquetadoEnvase3", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEtiquetadoEnvase3)
            Me.columnNProveedor = New Global.System.Data.DataColumn("NProveedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnNProveedor)
            Me.columnProveedor = New Global.System.Data.DataColumn("Proveedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProveedor)
            Me.columnObservacionesProveedor = New Global.System.Data.DataColumn("ObservacionesProveedor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnObservacionesProveedor)
            Me.columnConexionMaquinas = New Global.System.Data.DataColumn("ConexionMaquinas", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnConexionMaquinas)
            Me.columnEspecificarUnidadesMolde = New Global.System.Data.DataColumn("EspecificarUnidadesMolde", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEspecificarUnidadesMolde)
            Me.columnEstado = New Global.System.Data.DataColumn("Estado", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEstado)
            Me.columnOcultarNivelesSaldo = New Global.System.Data.DataColumn("OcultarNivelesSaldo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOcultarNivelesSaldo)
            Me.columnEspecificarMotivoSaldo = New Global.System.Data.DataColumn("EspecificarMotivoSaldo", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEspecificarMotivoSaldo)
            Me.columnIDLineaArticulo.Caption = "NDocumento"
            Me.columnNProceso.Caption = "NombreDocumento"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewDetalleProcesosOrdenRow() As DetalleProcesosOrdenRow
            Return CType(Me.NewRow,DetalleProcesosOrdenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DetalleProcesosOrdenRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DetalleProcesosOrdenRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.DetalleProcesosOrdenRowChangedEvent) Is Nothing) Then
                RaiseEvent DetalleProcesosOrdenRowChanged(Me, New DetalleProcesosOrdenRowChangeEvent(CType(e.Row,DetalleProcesosOrdenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.DetalleProcesosOrdenRowChangingEvent) Is Nothing) Then
                RaiseEvent DetalleProcesosOrdenRowChanging(Me, New DetalleProcesosOrdenRowChangeEvent(CType(e.Row,DetalleProcesosOrdenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.DetalleProcesosOrdenRowDeletedEvent) Is Nothing) Then
                RaiseEvent DetalleProcesosOrdenRowDeleted(Me, New DetalleProcesosOrdenRowChangeEvent(CType(e.Row,DetalleProcesosOrdenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.DetalleProcesosOrdenRowDeletingEvent) Is Nothing) Then
                RaiseEvent DetalleProcesosOrdenRowDeleting(Me, New DetalleProcesosOrdenRowChangeEvent(CType(e.Row,DetalleProcesosOrdenRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveDetalleProcesosOrdenRow(ByVal row As DetalleProcesosOrdenRow)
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
            attribute2.FixedValue = "DetalleProcesosOrdenDataTable"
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
    Partial Public Class DetalleArticulosOrdenDataTable
        Inherits Global.System.Data.TypedTableBase(Of DetalleArticulosOrdenRow)
        
        Private columnIDLinea As Global.System.Data.DataColumn
        
        Private columnNArticulo As Global.System.Data.DataColumn
        
        Private columnArticulo As Global.System.Data.DataColumn
        
        Private columnTalla As Global.System.Data.DataColumn
        
        Private columnColor As Global.System.Data.DataColumn
        
        Private columnCantidad As Global.System.Data.DataColumn
        
        Private columnNMedida As Global.System.Data.DataColumn
        
        Private columnCantidadMedida As Global.System.Data.DataColumn
        
        Private columnNPlantilla As Global.System.Data.DataColumn
        
        Private columnReferencia As Global.System.Data.DataColumn
        
        Private columnCantidadProducir As Global.System.Data.DataColumn
        
        Private columnCantidadProducida As Global.System.Data.DataColumn
        
        Private columnNLote As Global.System.Data.DataColumn
        
        Private columnControlLotes As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "DetalleArticulosOrden"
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
        
    End Class
    
End Class
