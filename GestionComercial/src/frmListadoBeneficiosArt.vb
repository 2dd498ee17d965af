' Declares the state and controls for a Windows Forms screen whose designer-generated partial
' class holds one typed data table, a text field and an integer field, plus checkboxes, buttons,
' combo boxes, date pickers, panels, labels and data grid columns. None of the control fields is
' assigned here, so each stays Nothing until InitializeComponent runs from the constructor.
' Dispose releases the component container before handing off to the base Form. The Imports line
' brings in the SQL Server client types for other parts of the same partial class.
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmListadoBeneficiosArt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Typed DataTable from DataSetImp, created when the form instance is built, so each open form
    ''' has its own table and rows are not shared between instances.
    ''' </summary>
    Dim dtVentasPedidos As New DataSetImp.EstVentasPedidosDataTable
    ''' <summary>
    ''' Text field kept across calls on the form, initialized blank rather than Nothing so it can be
    ''' concatenated or compared without a null check.
    ''' </summary>
    Private Condiciones As String = ""
    ''' <summary>
    ''' Integer field that starts at 0; nothing in this part of the class changes it.
    ''' </summary>
    Dim tipo As Integer = 0

    ''' <summary>
    ''' The controls below must be created by InitializeComponent before any code touches them, so
    ''' constructor logic added here belongs after that call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base Form disposal still runs even if disposing the component
        ' container throws.
        Try
            ' Managed components are released only on an explicit Dispose call, not from a
            ' finalizer, and only if the container was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Lets the base Form free its window handle and child controls whether or not the
            ' container was disposed.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses; assigning a new instance to one of
    ''' these fields moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents chSoloVendidos As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarArticulos As System.Windows.Forms.Button
    Friend WithEvents chRepresentante As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarRepresentante As System.Windows.Forms.Button
    Friend WithEvents txtRepresentante As System.Windows.Forms.TextBox
    Friend WithEvents PanelFamilia As System.Windows.Forms.Panel
    Friend WithEvents ckSubfamilia As System.Windows.Forms.CheckBox
    Friend WithEvents lbRefFamilia As System.Windows.Forms.Label
    Friend WithEvents lbFamilia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarFamilia As System.Windows.Forms.Button
    Friend WithEvents PanelSubfamilia As System.Windows.Forms.Panel
    Friend WithEvents lbRefSubfamilia As System.Windows.Forms.Label
    Friend WithEvents lbSubfamilia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarSubfamilia As System.Windows.Forms.Button
    Friend WithEvents lbEspera As System.Windows.Forms.Label
    Friend WithEvents PanelPais As System.Windows.Forms.Panel
    Friend WithEvents ckPais As System.Windows.Forms.CheckBox
    Friend WithEvents cbProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents btnBuscarProvincia As System.Windows.Forms.Button
    Friend WithEvents cbPais As System.Windows.Forms.ComboBox
    Friend WithEvents btnBuscarPais As System.Windows.Forms.Button
    Friend WithEvents ckProvincia As System.Windows.Forms.CheckBox
    Friend WithEvents PanelProvincia As System.Windows.Forms.Panel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SeleccionarTodoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopiarSelecciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelAgrupacion2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbAgrupacion2 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Uses the TreeGridColumn type from AdvancedDataGridView instead of a plain
    ''' DataGridViewTextBoxColumn like the other grid columns.
    ''' </summary>
    Friend WithEvents cNombreArticulo2 As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents cReferencia2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cVendido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cComprado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioCompra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteCompra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBeneficioE As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBeneficioPorc As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbBeneficioPorc As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbBeneficioE As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbImporteCompra As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents panelFechaC As System.Windows.Forms.Panel
    Friend WithEvents dtDesdeC As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dtHastaC As System.Windows.Forms.DateTimePicker
    Friend WithEvents chFechaC As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cbTipoCoste As System.Windows.Forms.ComboBox
End Class
