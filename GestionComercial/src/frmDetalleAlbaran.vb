' Declares the controls of one part of a Windows Forms form that shows a document's detail. They
' include a choice between postal and e-mail sending with copy options, two timers, a lines grid
' with columns for codes, item attributes, quantities, lot, prices, taxes, discounts, VAT,
' commission, return reason, order and tariff data, a packing-list tab with its own grid, and a
' print split button with two menu items. The imports make SQL Server, serial port, Crystal
' Reports and printing types available to this part of the class.
Imports System.Data.SqlClient
Imports System.Drawing.Image
Imports System.Math
Imports System.IO.Ports
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDetalleAlbaran
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so that methods with a Handles clause stay attached when the designer
    ''' assigns the control, and move to any new instance assigned to the field later.
    ''' </summary>
    Friend WithEvents rbEnvioCorreoPostal As System.Windows.Forms.RadioButton
    Friend WithEvents rbEnvioEMail As System.Windows.Forms.RadioButton
    Friend WithEvents chEnviarCopiaRepresentante As System.Windows.Forms.CheckBox
    Friend WithEvents chEnviarCopiaCliente As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handlers can touch
    ''' controls directly, but a slow handler freezes the form while it runs.
    ''' </summary>
    Friend WithEvents TimerHistorial As System.Windows.Forms.Timer
    Friend WithEvents cHistorial As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEnviadoCliente As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cEnviadoRepresentante As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents TimerLectorPuertoSerie As System.Windows.Forms.Timer
    ''' <summary>
    ''' A DataGridViewComboBoxColumn raises DataError when a cell holds a value that is not in its
    ''' item list, so loaded data must match the items.
    ''' </summary>
    Friend WithEvents cClase As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cNumero As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A column type from this project rather than from WinForms.
    ''' </summary>
    Friend WithEvents cFecha As GestionComercial.DataGridDatePickerColumna
    Friend WithEvents cTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTotalDivisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpPackingList As System.Windows.Forms.TabPage
    Friend WithEvents dgBultos As System.Windows.Forms.DataGridView
    Friend WithEvents cNBulto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaPL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticuloPL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColorPL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTallaPL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadPL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMedidaPL As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadMedidaPL As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Clicking the main part of a ToolStripSplitButton raises ButtonClick. The arrow opens the
    ''' drop-down with the two print menu items below.
    ''' </summary>
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ImprimirAlbaránToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImprimirPackingListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The order in which these columns appear in the grid comes from the designer setup, not from
    ''' the order of these declarations.
    ''' </summary>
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
    Friend WithEvents cMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNLote As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Button columns report presses through the grid's CellContentClick event, not through value
    ''' changes.
    ''' </summary>
    Friend WithEvents cBuscadorNLote As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cUbicacionesStock As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTasas As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cTotalTasas As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteConDto1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDto2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoIva As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cNTipoIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPorcCom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cValCom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNMotivoDevolucion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMotivoDevolucion As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cNPedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCoste As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioOfertaTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOfertaActivaTarifa As System.Windows.Forms.DataGridViewCheckBoxColumn

    ''' <summary>
    ''' These fields are not declared WithEvents, so Handles clauses cannot bind to them. Their
    ''' events need AddHandler, and the grid may reuse one editing control for several cells.
    ''' </summary>
    Private EditingControlTexto As DataGridViewTextBoxEditingControl
    Private TextodgVencimientos As DataGridViewTextBoxEditingControl


    ''' <summary>
    ''' Public and unset until assigned, so it holds Nothing until a caller sets it.
    ''' </summary>
    Public NAlbaranCargar As String


End Class
