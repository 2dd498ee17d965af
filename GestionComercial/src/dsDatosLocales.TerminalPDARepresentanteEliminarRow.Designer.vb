Option Strict Off
Option Explicit On

Partial Public Class dsDatosLocales
    Inherits Global.System.Data.DataSet
    
    Partial Public Class ImpresoraEtiquetasRow
        Inherits Global.System.Data.DataRow
        
        Private tableImpresoraEtiquetas As ImpresoraEtiquetasDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RutaEtiquetas() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpresoraEtiquetas.RutaEtiquetasColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RutaEtiquetas' de la tabla 'ImpresoraEtiquetas' es DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpresoraEtiquetas.RutaEtiquetasColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RutaEtiquetasEnvio() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpresoraEtiquetas.RutaEtiquetasEnvioColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RutaEtiquetasEnvio' de la tabla 'ImpresoraEtiquetas' es"& _ 
                            " DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpresoraEtiquetas.RutaEtiquetasEnvioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RutaEtiquetasEnvio2() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpresoraEtiquetas.RutaEtiquetasEnvio2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RutaEtiquetasEnvio2' de la tabla 'ImpresoraEtiquetas' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpresoraEtiquetas.RutaEtiquetasEnvio2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RutaAzkar() As String
            Get
                If Me.IsRutaAzkarNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableImpresoraEtiquetas.RutaAzkarColumn),String)
                End If
            End Get
            Set
                Me(Me.tableImpresoraEtiquetas.RutaAzkarColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RutaUbicaciones() As String
            Get
                If Me.IsRutaUbicacionesNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableImpresoraEtiquetas.RutaUbicacionesColumn),String)
                End If
            End Get
            Set
                Me(Me.tableImpresoraEtiquetas.RutaUbicacionesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Impresora() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableImpresoraEtiquetas.ImpresoraColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Impresora' de la tabla 'ImpresoraEtiquetas' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpresoraEtiquetas.ImpresoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NombreImpresora() As String
            Get
                Try 
                    Return CType(Me(Me.tableImpresoraEtiquetas.NombreImpresoraColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NombreImpresora' de la tabla 'ImpresoraEtiquetas' es DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tableImpresoraEtiquetas.NombreImpresoraColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsPuertoNull() As Boolean
            Return Me.IsNull(Me.tableImpresoraEtiquetas.PuertoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetPuertoNull()
            Me(Me.tableImpresoraEtiquetas.PuertoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRutaEtiquetasNull() As Boolean
            Return Me.IsNull(Me.tableImpresoraEtiquetas.RutaEtiquetasColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRutaEtiquetasNull()
            Me(Me.tableImpresoraEtiquetas.RutaEtiquetasColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRutaEtiquetasEnvioNull() As Boolean
            Return Me.IsNull(Me.tableImpresoraEtiquetas.RutaEtiquetasEnvioColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRutaEtiquetasEnvioNull()
            Me(Me.tableImpresoraEtiquetas.RutaEtiquetasEnvioColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRutaEtiquetasEnvio2Null() As Boolean
            Return Me.IsNull(Me.tableImpresoraEtiquetas.RutaEtiquetasEnvio2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRutaEtiquetasEnvio2Null()
            Me(Me.tableImpresoraEtiquetas.RutaEtiquetasEnvio2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRutaAzkarNull() As Boolean
            Return Me.IsNull(Me.tableImpresoraEtiquetas.RutaAzkarColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRutaAzkarNull()
            Me(Me.tableImpresoraEtiquetas.RutaAzkarColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRutaUbicacionesNull() As Boolean
            Return Me.IsNull(Me.tableImpresoraEtiquetas.RutaUbicacionesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRutaUbicacionesNull()
            Me(Me.tableImpresoraEtiquetas.RutaUbicacionesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsImpresoraNull() As Boolean
            Return Me.IsNull(Me.tableImpresoraEtiquetas.ImpresoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetImpresoraNull()
            Me(Me.tableImpresoraEtiquetas.ImpresoraColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNombreImpresoraNull() As Boolean
            Return Me.IsNull(Me.tableImpresoraEtiquetas.NombreImpresoraColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNombreImpresoraNull()
            Me(Me.tableImpresoraEtiquetas.NombreImpresoraColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class ImportarTPVRow
        Inherits Global.System.Data.DataRow
        
        Private tableImportarTPV As ImportarTPVDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableImportarTPV = CType(Me.Table,ImportarTPVDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SerieTickets() As String
            Get
                Try 
                    Return CType(Me(Me.tableImportarTPV.SerieTicketsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SerieTickets' de la tabla 'ImportarTPV' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableImportarTPV.SerieTicketsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSerieTicketsNull() As Boolean
            Return Me.IsNull(Me.tableImportarTPV.SerieTicketsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSerieTicketsNull()
            Me(Me.tableImportarTPV.SerieTicketsColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Public Class TarifaCostesTPVRow
        Inherits Global.System.Data.DataRow
        
        Private tableTarifaCostesTPV As TarifaCostesTPVDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTarifaCostesTPV = CType(Me.Table,TarifaCostesTPVDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NTarifa() As String
            Get
                Try 
                    Return CType(Me(Me.tableTarifaCostesTPV.NTarifaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'NTarifa' de la tabla 'TarifaCostesTPV' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTarifaCostesTPV.NTarifaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNTarifaNull() As Boolean
            Return Me.IsNull(Me.tableTarifaCostesTPV.NTarifaColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNTarifaNull()
            Me(Me.tableTarifaCostesTPV.NTarifaColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class TerminalPDARepresentanteEliminarRow
        Inherits Global.System.Data.DataRow
        
        Private tableTerminalPDARepresentanteEliminar As TerminalPDARepresentanteEliminarDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTerminalPDARepresentanteEliminar = CType(Me.Table,TerminalPDARepresentanteEliminarDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Codigo() As Long
            Get
                Try 
                    Return CType(Me(Me.tableTerminalPDARepresentanteEliminar.CodigoColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Codigo' de la tabla 'TerminalPDARepresentanteEliminar' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTerminalPDARepresentanteEliminar.CodigoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Nombre() As String
            Get
                Try 
                    Return CType(Me(Me.tableTerminalPDARepresentanteEliminar.NombreColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Nombre' de la tabla 'TerminalPDARepresentanteEliminar' e"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTerminalPDARepresentanteEliminar.NombreColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RutaSincronizacion() As String
            Get
                Try 
                    Return CType(Me(Me.tableTerminalPDARepresentanteEliminar.RutaSincronizacionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RutaSincronizacion' de la tabla 'TerminalPDARepresentant"& _ 
                            "eEliminar' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTerminalPDARepresentanteEliminar.RutaSincronizacionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Observaciones() As String
            Get
                Try 
                    Return CType(Me(Me.tableTerminalPDARepresentanteEliminar.ObservacionesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'Observaciones' de la tabla 'TerminalPDARepresentanteElimi"& _ 
                            "nar' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTerminalPDARepresentanteEliminar.ObservacionesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ModificarPrecio() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTerminalPDARepresentanteEliminar.ModificarPrecioColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'ModificarPrecio' de la tabla 'TerminalPDARepresentanteEli"& _ 
                            "minar' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTerminalPDARepresentanteEliminar.ModificarPrecioColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PermitirDescuentos() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTerminalPDARepresentanteEliminar.PermitirDescuentosColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'PermitirDescuentos' de la tabla 'TerminalPDARepresentante"& _ 
                            "Eliminar' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTerminalPDARepresentanteEliminar.PermitirDescuentosColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MostrarClientesRepresentante() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTerminalPDARepresentanteEliminar.MostrarClientesRepresentanteColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MostrarClientesRepresentante' de la tabla 'TerminalPDARep"& _ 
                            "resentanteEliminar' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTerminalPDARepresentanteEliminar.MostrarClientesRepresentanteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SincronizacionEmail() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTerminalPDARepresentanteEliminar.SincronizacionEmailColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'SincronizacionEmail' de la tabla 'TerminalPDARepresentant"& _ 
                            "eEliminar' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTerminalPDARepresentanteEliminar.SincronizacionEmailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EmailRepresentante() As String
            Get
                Try 
                    Return CType(Me(Me.tableTerminalPDARepresentanteEliminar.EmailRepresentanteColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'EmailRepresentante' de la tabla 'TerminalPDARepresentante"& _ 
                            "Eliminar' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTerminalPDARepresentanteEliminar.EmailRepresentanteColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AsuntoOficinaPDA() As String
            Get
                Try 
                    Return CType(Me(Me.tableTerminalPDARepresentanteEliminar.AsuntoOficinaPDAColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'AsuntoOficinaPDA' de la tabla 'TerminalPDARepresentanteEli"& _ 
                            "minar' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTerminalPDARepresentanteEliminar.AsuntoOficinaPDAColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AsuntoPDAOficina() As String
            Get
                Try 
                    Return CType(Me(Me.tableTerminalPDARepresentanteEliminar.AsuntoPDAOficinaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'AsuntoPDAOficina' de la tabla 'TerminalPDARepresentanteEli"& _ 
                            "minar' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTerminalPDARepresentanteEliminar.AsuntoPDAOficinaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RutaHistorico() As String
            Get
                Try 
                    Return CType(Me(Me.tableTerminalPDARepresentanteEliminar.RutaHistoricoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'RutaHistorico' de la tabla 'TerminalPDARepresentanteElimi"& _ 
                            "nar' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTerminalPDARepresentanteEliminar.RutaHistoricoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MostrarIndicadoresStock() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTerminalPDARepresentanteEliminar.MostrarIndicadoresStockColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MostrarIndicadoresStock' de la tabla 'TerminalPDARepresen"& _ 
                            "tanteEliminar' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTerminalPDARepresentanteEliminar.MostrarIndicadoresStockColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MostrarArticulosFamilia() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTerminalPDARepresentanteEliminar.MostrarArticulosFamiliaColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'MostrarArticulosFamilia' de la tabla 'TerminalPDARepresent"& _ 
                            "anteEliminar' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTerminalPDARepresentanteEliminar.MostrarArticulosFamiliaColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property EsPCPortatil() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableTerminalPDARepresentanteEliminar.EsPCPortatilColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("El valor de la columna 'EsPCPortatil' de la tabla 'TerminalPDARepresentanteElimin"& _ 
                            "ar' es DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableTerminalPDARepresentanteEliminar.EsPCPortatilColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCodigoNull() As Boolean
            Return Me.IsNull(Me.tableTerminalPDARepresentanteEliminar.CodigoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCodigoNull()
            Me(Me.tableTerminalPDARepresentanteEliminar.CodigoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNombreNull() As Boolean
            Return Me.IsNull(Me.tableTerminalPDARepresentanteEliminar.NombreColumn)
        End Function
        
    End Class
    
End Class
