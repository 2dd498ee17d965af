' Declares the state and controls of a Windows Forms dialog; the file itself holds no methods. The
' fields include a filter string, an invoice number, an archived flag, and a component container.
' The controls cover filter inputs (check boxes, text boxes, date pickers and radio buttons), a
' grid column set, total labels and a toolbar with close, delete and print entries. Printing,
' save-file and timer components complete the set.
Imports System.Drawing.Printing
Imports System.Printing
Imports System.Threading
Imports MySql.Data.Types
Imports System.Data.SqlClient
Imports System.Math
Imports System.Data.OleDb
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class dlgVencimientos2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Private string, so only code inside dlgVencimientos2 can read or assign it; it starts as
    ''' Nothing until assigned.
    ''' </summary>
    Private Filtro As String
    ''' <summary>
    ''' Public, so callers can set it on the instance. Like any String field it stays Nothing until
    ''' set.
    ''' </summary>
    Public NFactura As String

    ''' <summary>
    ''' A Boolean field starts as False, so the dialog treats the flag as off unless a caller or the
    ''' class sets it.
    ''' </summary>
    Public Archivado As Boolean

    ''' <summary>
    ''' An IContainer groups non-visual components such as timers so they can be disposed together
    ''' with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents makes each control visible across the assembly. It also lets methods of
    ''' this class attach to the control's events through Handles clauses.
    ''' </summary>
    Friend WithEvents btnBuscarCliente As System.Windows.Forms.Button
    Friend WithEvents chRepresentante As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarRepresentante As System.Windows.Forms.Button
    Friend WithEvents txtRepresentante As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The form declares two timers, this one and Timer1. Each raises Tick only while Enabled is
    ''' True, at its Interval in milliseconds.
    ''' </summary>
    Friend WithEvents tComp As System.Windows.Forms.Timer
    Friend WithEvents lbTotalSeleccionado As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    ''' <summary>
    ''' A ToolStripSplitButton raises ButtonClick for its main part. Its drop-down arrow opens
    ''' DropDownItems, whose clicks arrive separately.
    ''' </summary>
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ImprimirListadoVencimientosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImprimirRecibosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ImprimirRemesaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Text box columns show each cell's value as text and allow in-place editing unless the column
    ''' or grid is ReadOnly.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn19 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cContabilizado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAdelanto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNegociacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreRepresentante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFormaPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cClase As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNVencimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaVencimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCobrado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaCobro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNRemesa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDevuelto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNOperarioCobro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOperarioCobro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cObservaciones As System.Windows.Forms.DataGridViewTextBoxColumn

    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents lblTotalCobrado As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblTotalNoCobrado As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents txtNCliente As System.Windows.Forms.TextBox
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtVencimientoHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtVencimientoDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtNFactura As System.Windows.Forms.TextBox
    Friend WithEvents chNFactura As System.Windows.Forms.CheckBox
    Friend WithEvents chFechaVencimiento As System.Windows.Forms.CheckBox
    Friend WithEvents chCliente As System.Windows.Forms.CheckBox
    Friend WithEvents chTipo As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' SaveFileDialog.ShowDialog returns DialogResult.OK when the user confirms, and FileName then
    ''' holds the chosen path.
    ''' </summary>
    Friend WithEvents sdGuardarFichero As System.Windows.Forms.SaveFileDialog
    Friend WithEvents btnSeleccionarTodo As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents chCobrados As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' WinForms makes radio buttons in the same container mutually exclusive, so checking one of
    ''' these unchecks the other if they share a parent.
    ''' </summary>
    Friend WithEvents opCobrados As System.Windows.Forms.RadioButton
    Friend WithEvents opNoCobrados As System.Windows.Forms.RadioButton
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' PrintDocument.Print raises PrintPage once per page. Output continues to another page only
    ''' while the handler sets HasMorePages to True.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
