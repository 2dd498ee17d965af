' Declares a Windows Forms form with checkbox, text, combo and panel controls, a grid column set,
' and a typed data table plus two state fields used by the rest of the partial class. The
' constructor calls InitializeComponent; Dispose releases the owned components container before
' handing off to the base form.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmListadoVentasArtAlbaranes
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents so Handles clauses in the class can bind to its events,
    ''' and stays Nothing until assigned.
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
    Friend WithEvents chEstado As System.Windows.Forms.CheckBox
    Friend WithEvents cbEstado As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbAgrupacion2 As System.Windows.Forms.ComboBox
    Friend WithEvents PanelAgrupacion2 As System.Windows.Forms.Panel
    Friend WithEvents cNombreArticulo2 As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents cReferencia2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cVendido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbSerie As System.Windows.Forms.ComboBox
    Friend WithEvents ckSerie As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Created with the form, so this typed table is never Nothing when other members of the class
    ''' read or fill it.
    ''' </summary>
    Private dtVentasPedidos As New DataSetImp.EstVentasPedidosDataTable
    ''' <summary>
    ''' Condiciones and tipo start with explicit values, so reads before any assignment never meet
    ''' Nothing.
    ''' </summary>
    Private Condiciones As String = ""
    Private tipo As Integer = 0

    ''' <summary>
    ''' InitializeComponent has to run here before any code touches the control fields.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The attribute makes the debugger step over this method.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Dispose still runs even if disposing the components
        ' throws.
        Try
            ' Components are released only on an explicit Dispose, not from the finalizer, and
            ' only if the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form then releases its own resources, including the window handle.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
