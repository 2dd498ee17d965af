' Part of a Windows Forms form class: it holds a typed data table, a string and an integer field
' that start empty and zero, and the control fields that the designer's InitializeComponent
' creates. The constructor has to call InitializeComponent before any control field is used,
' because each one is Nothing until then. Dispose frees the designer's component container and
' then lets the base form finish its own cleanup.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListadoVentasArtFacturas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Built by the field initializer, so each form instance gets its own table before the
    ''' constructor body runs.
    ''' </summary>
    Private dtVentasPedidos As New DataSetImp.EstVentasPedidosDataTable
    Private Condiciones As String = ""
    Private tipo As Integer = 0

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form's Dispose still runs if disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose call, when disposing is True.
            ' The Nothing check covers forms where the designer never created the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class hook these controls' events, and the hookup
    ''' happens when InitializeComponent assigns each field.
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
    ''' <summary>
    ''' A tree-style column from the AdvancedDataGridView library, listed among the standard grid
    ''' columns declared after it.
    ''' </summary>
    Friend WithEvents cNombreArticulo2 As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents cReferencia2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cVendido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelAgrupacion2 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbAgrupacion2 As System.Windows.Forms.ComboBox
    Friend WithEvents ckSerieFacturacion As System.Windows.Forms.CheckBox
    Friend WithEvents cbSerie As System.Windows.Forms.ComboBox
End Class
