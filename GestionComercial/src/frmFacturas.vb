' Designer-generated partial class for a Windows Forms invoice screen, holding its toolbar
' buttons, filter controls, grid columns and a few private fields for sorting, filtering and
' loading state. The constructor calls InitializeComponent, and Dispose releases the designer's
' component container before handing off to the base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFacturas
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if disposing the container
        ' throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True), not on the
            ' finalizer path, and only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to these controls, and each field stays Nothing until
    ''' something assigns it.
    ''' </summary>
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnContabilidad As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnCambioNFactura As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificarRepresentante As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnFacturarComisiones As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCambioComisiones As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnLiquidadas As System.Windows.Forms.ToolStripButton
    Friend WithEvents chCodigo As System.Windows.Forms.CheckBox
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox
    Friend WithEvents chCliente As System.Windows.Forms.CheckBox
    Friend WithEvents chFechaInicio As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents frFiltro As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' These grid column fields give code direct references to individual columns.
    ''' </summary>
    Friend WithEvents cContabilidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cRepresentante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBaseImponible As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCobrado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPendiente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cComisionesLiquidadas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNoVencidos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents chProforma As System.Windows.Forms.CheckBox
    Friend WithEvents chTipoCliente As System.Windows.Forms.CheckBox
    Friend WithEvents cbTipoCliente As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' btnImprimir2 is a drop-down button whose two menu items follow, and buscarDirectorio is a
    ''' folder picker dialog.
    ''' </summary>
    Friend WithEvents btnImprimir2 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ImprimirLasFacturasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExportarComoPDFToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents buscarDirectorio As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnPedidosEDI As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' In VB.NET one As clause types every name in the list, so all four are Integer and start at
    ''' 0.
    ''' </summary>
    Dim Ordenacion1, Ordenacion2, Columna1, Columna2 As Integer
    ''' <summary>
    ''' Archivado starts False and NFactura starts as Nothing.
    ''' </summary>
    Dim Archivado As Boolean
    Dim NFactura As String

    ''' <summary>
    ''' Filtro starts as Nothing while OrdenDatos starts as an empty string.
    ''' </summary>
    Dim Filtro As String
    Dim OrdenDatos As String = ""
    ''' <summary>
    ''' Being Public, this table can be read or replaced from outside the form, and it is Nothing
    ''' until assigned.
    ''' </summary>
    Public dtFacturas As DataTable
    ''' <summary>
    ''' Starts False when the form is created.
    ''' </summary>
    Dim CargandoDatos As Boolean = False

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, since the WithEvents fields
    ''' hold Nothing until assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
