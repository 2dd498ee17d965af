' Declares a Windows Forms dialog that holds a toolbar of action buttons, a grid of due-date rows
' with twelve text columns, total labels and an in-memory table, along with a few public fields
' other code can set or read. The constructor builds every designer control through
' InitializeComponent before anything else touches them. Dispose then releases the component
' container together with the form. Construction and disposal are the only behaviour defined here.
Partial Public Class dlgVencimientosFacturasProveedor
    Inherits System.Windows.Forms.Form

    Dim Filtro As String
    Public Nota As Integer
    Public NFactura As String
    ''' <summary>
    ''' Starts as True for every new instance, unlike the other Boolean fields, which start False.
    ''' </summary>
    Dim Bloquear As Boolean = True
    ''' <summary>
    ''' Created once per form, so each dialog owns its own sorter instance.
    ''' </summary>
    Dim OrdenarFilas As New ListViewColumnSorter()

    Dim verB As Boolean

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls; each field stays Nothing until
    ''' InitializeComponent assigns it.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSalir As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSplitButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents miImprimirListadoVencimientos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnCobrado As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnContabilizado As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRemesar As System.Windows.Forms.ToolStripButton
    Friend WithEvents PanelClase As System.Windows.Forms.Panel
    Friend WithEvents PanelPagareAlaOrden As System.Windows.Forms.Panel
    Friend WithEvents cbPagareAlaOrden As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents miImprimirPagaresNorma68 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The twelve column fields below belong to this grid and are assigned together with it.
    ''' </summary>
    Friend WithEvents dgVencimientos As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Public like Nota and NFactura, so callers can write it; it reads False until assigned.
    ''' </summary>
    Public Archivado As Boolean
    Friend WithEvents cContabilizado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFormaPago As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cClase As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNVencimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaVencimiento As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCobrado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaCobro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNRemesa As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Instantiated with the form, so it is never Nothing but holds no columns or rows until code
    ''' fills it.
    ''' </summary>
    Dim dtVencimientos As New DataTable

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Output labels for totals: lblTotalCobrado, lblTotalNoCobrado and lblTotal.
    ''' </summary>
    Friend WithEvents lblTotalCobrado As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblTotalNoCobrado As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lblTotal As System.Windows.Forms.Label

    ''' <summary>
    ''' InitializeComponent must run first, because until it does every WithEvents field above is
    ''' Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only an explicit Dispose call passes True; during finalization the container is left
        ' alone, since other managed objects may already be collected.
        If disposing Then
            If components IsNot Nothing Then
                components.Dispose()
            End If
        End If
        ' Always reached, so the base form releases its own resources whichever way Dispose was
        ' called.
        MyBase.Dispose(disposing)
    End Sub

End Class
