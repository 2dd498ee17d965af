' Declares one part of a partial Windows Forms dialog: the grid columns, panel and combo box the
' designer wires up, plus the public and private fields that hold the dialog's state. Other code
' can read and write the public fields, such as the document number, the origin flags and the
' order lists. Private fields keep totals, discounts and editing flags. The constructor builds the
' controls through InitializeComponent, and Dispose releases the designer's component container
' before the base form cleans up.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgDetalleAlbaranSalidaP
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets code in the same assembly reach these columns and lets handlers
    ''' declared with Handles attach to their events.
    ''' </summary>
    Friend WithEvents cNumero As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Uses the project's own date-picker column type instead of a plain text column.
    ''' </summary>
    Friend WithEvents cFecha As GestionComercial.DataGridDatePickerColumna
    Friend WithEvents cTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelOrigen As System.Windows.Forms.Panel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cbOrigenDefecto As System.Windows.Forms.ComboBox
    Friend WithEvents lbEstado As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    ''' <summary>
    ''' A combo box column restricts each cell to the column's list of items rather than free text.
    ''' </summary>
    Friend WithEvents cOrigen As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarras As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarras2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarrasCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarrasProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadServida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNLote As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Button columns draw a clickable button in every row; their clicks arrive through the grid's
    ''' cell events, not as events of a separate control.
    ''' </summary>
    Friend WithEvents cBuscadorNLote As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cUbicacionesStock As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoIva As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cNPedido As System.Windows.Forms.DataGridViewTextBoxColumn

    Public NAlbaran As String
    Public Archivado As Boolean
    Public Facturado As Boolean
    Public NuevoPedido As Boolean
    Private BaseImponible As Double
    Private ImporteIVA As Double
    Private Total As Double
    Private DtoCliente As Double
    Private DtoPPago As Double
    Private TipoIVA As String
    Private DesBloqueo As Boolean
    Private mostrado As Boolean
    Private TablaCargada As Boolean
    ''' <summary>
    ''' Stays Nothing until the code assigns the grid's active text editing control to it.
    ''' </summary>
    Private EditingControlTexto As DataGridViewTextBoxEditingControl

    'Definido para el control de Vencimientos
    Private Vencim As New DataSet1
    Private Importe As Double
    Private ImporteTotal As Double
    Private TextodgVencimientos As DataGridViewTextBoxEditingControl

    Public NAlbaranAnt As String
    Public ModificarAlbaran As Boolean
    Public ProcedentePedido As Boolean
    Private NuevoAlbaran As Boolean
    Public variosPedidos As Boolean
    Public NPedidos As Integer
    ''' <summary>
    ''' Declared without a size, so it is Nothing until an array is assigned and must be allocated
    ''' before it is indexed.
    ''' </summary>
    Public Pedidos() As String
    Public NCliente As String
    Public NProveedor As String

    Public ProcedenteAlbaranMaterial As Boolean
    Public NAlbaranes As Integer
    Public Albaran As String
    Public IvaXLineaCompras As Boolean

    Public modificandoIva As Boolean

    Private bloqueo2 As Boolean

    ''' <summary>
    ''' The explicit False matches the default every Boolean field gets in VB.
    ''' </summary>
    Private editando As Boolean = False

    Public NOrden As String
    Public NProceso As String


    ''' <summary>
    ''' Only declared here, so it is Nothing until something assigns a table to it.
    ''' </summary>
    Public dtArticulosOrden As dsAplicacion.DetalleEstadosArticulosAlbaranExternoDataTable

    ''' <summary>
    ''' InitializeComponent must run first, so every WithEvents field above is set before the form
    ''' is used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing, hence the check; MyBase.Dispose runs in either case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
End Class
