' Holds the designer-side part of a Windows Forms dialog, along with the state fields that the
' rest of the class works with. The constructor calls InitializeComponent, and Dispose releases
' the designer's component container before handing off to the base form. The controls and grid
' columns are declared WithEvents so that handlers with Handles clauses can bind to them. The
' remaining fields are shared by every method of this partial class: order number and flags,
' decimal totals and discounts, a DataSet1 instance, and references to grid editing controls.
Imports GestionComercial.CAD
Imports GestionComercial.genericas
Imports GestionComercial.DetallePedidoEntrada1
Imports System.Data.SqlClient
Imports Advantech.Adam

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgDetallePedidoEntrada
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent has to run before any code touches the Friend control fields, because
    ''' until then they are Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
      ' components stays Nothing when the designer registered no components that need disposal,
      ' and this check avoids a NullReferenceException in that case. Managed objects are released
      ' only when disposing is True, meaning the call came from Dispose() rather than from the
      ' finalizer.
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
      ' The base call runs whether or not components exists, so the form's own handle and child
      ' controls are always released.
      MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents is what lets methods declared with Handles clauses attach to these controls. If a
    ''' field is assigned a new control, those handlers move to the new object.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents btnProveedores As System.Windows.Forms.Button
    Friend WithEvents txtNProveedor As System.Windows.Forms.TextBox
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents gbDatosPedido As System.Windows.Forms.GroupBox
    Friend WithEvents dtFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbCodigo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbEstado As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNPedidoCliente As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chValorado As System.Windows.Forms.CheckBox
    Friend WithEvents dtFechaEntrega As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbSerie As System.Windows.Forms.ComboBox
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents frVencimientos As System.Windows.Forms.GroupBox
    Friend WithEvents btnEliminarVto As System.Windows.Forms.Button
    Friend WithEvents btnAñadirVto As System.Windows.Forms.Button
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents lblTotalVencim As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents frFormaPago As System.Windows.Forms.GroupBox
    Friend WithEvents btnBuscarFPago As System.Windows.Forms.Button
    Friend WithEvents cbFormaPago As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents btnFPago As System.Windows.Forms.Button
    Friend WithEvents lbNFPago As System.Windows.Forms.Label
    Friend WithEvents lbFPago As System.Windows.Forms.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridDatePickerColumna1 As GestionComercial.DataGridDatePickerColumna
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgVencimientos As System.Windows.Forms.DataGridView
    Friend WithEvents chDescuento As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As DataGridViewTextBoxColumn
    Friend WithEvents cTalla As DataGridViewTextBoxColumn
    Friend WithEvents cCantidad As DataGridViewTextBoxColumn
    Friend WithEvents cCantidadServida As DataGridViewTextBoxColumn
    Friend WithEvents CMedida As DataGridViewTextBoxColumn
    Friend WithEvents cCantidadMedida As DataGridViewTextBoxColumn
    Friend WithEvents cPrecio As DataGridViewTextBoxColumn
    Friend WithEvents cDto As DataGridViewTextBoxColumn
    Friend WithEvents cImporte As DataGridViewTextBoxColumn
    Friend WithEvents cTipoIva As DataGridViewComboBoxColumn

  ''' <summary>
  ''' These fields are Public, so code outside the dialog can read or set them directly, with no
  ''' validation and no change notification.
  ''' </summary>
  Public NPedido As String
  Public ModificarPedido As Boolean
  Public Archivado As Boolean
  Public Facturado As Boolean

  Public NuevoPedido As Boolean
  ''' <summary>
  ''' Decimal keeps base-10 fractions exact. For example, 0.10 + 0.20 yields exactly 0.30, whereas
  ''' Double would carry a rounding error into later totals.
  ''' </summary>
  Private BaseImponible As Decimal
  Private ImporteIVA As Decimal
  Private Total As Decimal
  Private DtoCliente As Decimal
  Private DtoPPago As Decimal
  Private TipoIVA As String
  Private DesBloqueo As Boolean
  Private mostrado As Boolean
  Private TablaCargada As Boolean
  ''' <summary>
  ''' DataGridView reuses a single editing control across cells. A stored reference can therefore
  ''' point at a control that is now editing a different cell from the one that was current when it
  ''' was captured.
  ''' </summary>
  Private EditingControlTexto As DataGridViewTextBoxEditingControl
  ''' <summary>
  ''' Because this is initialised at field declaration, each dialog instance gets its own DataSet1
  ''' before the constructor body runs. A class-level Dim is Private.
  ''' </summary>
  Dim Vencim As New DataSet1
  Dim Importe As Decimal
  Dim ImporteTotal As Decimal
  Dim TextodgVencimientos As DataGridViewTextBoxEditingControl
  Dim NPedidoAnt As String

  ''' <summary>
  ''' Like every Boolean field here, this starts as False until some method sets it.
  ''' </summary>
  Dim ivaxlineaCompras As Boolean
  Dim modificandoIva As Boolean

  ' Para envio de materias:
  Public materiales As Materias()
  Public procedeOrden As Boolean
  Public bloqueo2 As Boolean

End Class
