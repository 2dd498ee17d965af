' Holds the per-instance state of a dialog form in public and private fields; the constructor's
' only action is to call InitializeComponent.
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing

Partial Public Class dlgDetalleAlbaranEntrada
    Public NAlbaran As String
    Public Archivado As Boolean
    Public Facturado As Boolean
    Public NuevoPedido As Boolean

    'variables para calculos
    Dim BaseImponible As Double
    Dim ImporteIVA As Double
    Dim Total As Double
    Dim DtoCliente As Double
    Dim DtoPPago As Double
    Dim TipoIVA As String
    Dim DesBloqueo As Boolean
    Dim mostrado As Boolean
    Dim TablaCargada As Boolean

    ''' <summary>
    ''' Stays Nothing until some code assigns a grid text-box editing control to it.
    ''' </summary>
    Dim EditingControlTexto As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' Each dialog instance gets its own DataSet1 object, created by this field initializer before
    ''' the body of New runs.
    ''' </summary>
    Private Vencim As New DataSet1
    Dim Importe As Double
    Dim ImporteTotal As Double
    Dim TextodgVencimientos As DataGridViewTextBoxEditingControl

    Public NAlbaranAnt As String
    Public ModificarAlbaran As Boolean

    Public ProcedentePedido As Boolean
    Public ProcedenteAlbSalidaP As Boolean
    Public AlbsSalidaP() As String
    Public NAlbsSalidaP As Integer

    Private NuevoAlbaran As Boolean

    Public variosPedidos As Boolean
    Public NPedidos As Integer
    Public Pedidos() As String
    Public NCliente As String
    Public NProveedor As String

    Public ProcedenteAlbaranMaterial As Boolean
    Public NAlbaranes As Integer
    Public Albaran As String

    Public IvaXLineaCompras As Boolean
    Public modificandoIva As Boolean

    Dim bloqueo2 As Boolean
    ''' <summary>
    ''' A Boolean already starts as False, so this initializer gives the same value the
    ''' uninitialized Boolean fields get.
    ''' </summary>
    Dim editando As Boolean = False

    Dim MaxLote As String
    Public NOrden As String
    Public NProceso As String
    Public dtArticulosOrden As dsAplicacion.DetalleEstadosArticulosAlbaranExternoDataTable

    ''' <summary>
    ''' Any later code that uses the form's controls depends on this call having run first.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
