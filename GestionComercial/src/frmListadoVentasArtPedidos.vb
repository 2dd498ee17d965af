' Partial Windows Forms class that declares this form's controls as WithEvents fields and manages
' the disposal of its component container. The controls are mostly check boxes paired with combo
' boxes, buttons and labels, a set of grid columns for a tree grid, and labels for totals and a
' wait message. The constructor runs InitializeComponent first, and the Windows Forms designer
' owns that part of the class. Two private fields carry per-instance state: a typed data table
' created with the form, and a condition string that starts empty.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmListadoVentasArtPedidos
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before any control is touched, because every WithEvents field
    ''' stays Nothing until it does.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes the base Dispose run even if disposing the component container
        ' throws, so the window handle is still released.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' must not be touched. The components field can also be Nothing when the designer
            ' created no non-visual components.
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
    ''' WithEvents lets Handles clauses bind to these fields. Assigning a new control to a field
    ''' moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents chSoloVendidos As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarArticulos As System.Windows.Forms.Button
    Friend WithEvents lbTotalPendienteServir As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lbTotalServido As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chRepresentante As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarRepresentante As System.Windows.Forms.Button
    Friend WithEvents txtRepresentante As System.Windows.Forms.TextBox
    Friend WithEvents lbImportePendienteServir As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbImporteServido As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PanelFamilia As System.Windows.Forms.Panel
    Friend WithEvents ckSubfamilia As System.Windows.Forms.CheckBox
    Friend WithEvents lbRefFamilia As System.Windows.Forms.Label
    Friend WithEvents lbFamilia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarFamilia As System.Windows.Forms.Button
    Friend WithEvents PanelSubfamilia As System.Windows.Forms.Panel
    Friend WithEvents lbRefSubfamilia As System.Windows.Forms.Label
    Friend WithEvents lbSubfamilia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarSubfamilia As System.Windows.Forms.Button
    ''' <summary>
    ''' The first column is a TreeGridColumn, so rows in the grid can nest under one another. The
    ''' remaining columns are plain text columns.
    ''' </summary>
    Friend WithEvents cNombreArticulo2 As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents cReferencia2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPendienteServir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cServido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cVendido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImportePendiente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteServido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbEspera As System.Windows.Forms.Label
    Friend WithEvents PanelPais As System.Windows.Forms.Panel
    Friend WithEvents ckPais As System.Windows.Forms.CheckBox
    Friend WithEvents cbProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents btnBuscarProvincia As System.Windows.Forms.Button
    Friend WithEvents cbPais As System.Windows.Forms.ComboBox
    Friend WithEvents btnBuscarPais As System.Windows.Forms.Button
    Friend WithEvents ckProvincia As System.Windows.Forms.CheckBox
    Friend WithEvents PanelProvincia As System.Windows.Forms.Panel
    ''' <summary>
    ''' Context menu items whose names suggest select-all and copy actions on the grid. Their
    ''' handlers would attach through these WithEvents fields.
    ''' </summary>
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents SeleccionarTodoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopiarSelecciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chEstado As System.Windows.Forms.CheckBox
    Friend WithEvents cbEstado As System.Windows.Forms.ComboBox
    Friend WithEvents chSoloPendientes As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbAgrupacion2 As System.Windows.Forms.ComboBox
    Friend WithEvents PanelAgrupacion2 As System.Windows.Forms.Panel
    Friend WithEvents PanelFechaEntrega As System.Windows.Forms.Panel
    Friend WithEvents dtDesdeFechaEntrega As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dtHastaFechaEntrega As System.Windows.Forms.DateTimePicker
    Friend WithEvents ckFechaEntrega As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Each form instance gets its own strongly typed table, created when the field initializers
    ''' run, so instances never share rows.
    ''' </summary>
    Private dtVentasPedidos As New DataSetImp.EstVentasPedidosDataTable()
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so string operations on it need no Nothing
    ''' check before the first assignment.
    ''' </summary>
    Private Condiciones As String = ""

End Class
