' Declares the controls and private state of the frmDatosOrdenProduccion Windows Forms window. Two
' tab pages each pair a DataGridView with a ToolStrip of new, view and delete buttons: one for
' entry delivery notes and one for exit delivery notes. A third tab holds a review button. Labels
' and buttons show process type and state. The private fields hold per-order values such as line,
' article, lot, packaging flags and storage location.
Imports TextBoxConFormatoVB
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDatosOrdenProduccion
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents lets methods attach with Handles clauses; reassigning one of these fields
    ''' detaches those handlers from the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn20 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn21 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn22 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn23 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpAlbaranesEntrada As System.Windows.Forms.TabPage
    Friend WithEvents tsAlbEntrada As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNuevoAlbaranEntrada As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnVerAlbaranEntrada As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminarAlbaranEntrada As System.Windows.Forms.ToolStripButton
    Friend WithEvents dgAlbaranesEntrada As System.Windows.Forms.DataGridView
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbTipoProceso As System.Windows.Forms.Label
    Friend WithEvents tpAlbaranesSalida As System.Windows.Forms.TabPage
    Friend WithEvents dgAlbaranesSalida As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStrip8 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNuevoAlbaranSalida As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnVerAlbaranSalida As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminarAlbaranSalida As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The number, date, supplier and operator columns are declared twice, once with the
    ''' AlbaranEntrada suffix and once with AlbaranSalida.
    ''' </summary>
    Friend WithEvents cNAlbaranEntrada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaAlbaranEntrada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cProveedorAlbaranEntrada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOperarioAlbaranEntrada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnEliminarValidacion As System.Windows.Forms.ToolStripButton
    Friend WithEvents lbEstadoProceso As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' btnCambioEstadoOrden and btnCambioEstadoProceso are plain Buttons rather than ToolStrip
    ''' items, so their clicks arrive through Button.Click.
    ''' </summary>
    Friend WithEvents btnCambioEstadoOrden As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnCambioEstadoProceso As System.Windows.Forms.Button
    Friend WithEvents cNAlbaranSalida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaAlbaranSalida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cProveedorAlbaranSalida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOperarioAlbaranSalida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tpRevision As System.Windows.Forms.TabPage
    Friend WithEvents ToolStrip9 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnRevisar As System.Windows.Forms.ToolStripButton

    ''' <summary>
    ''' NOrden is the only Public field, so any code holding a reference to the form can read or set
    ''' it; it starts as Nothing until assigned.
    ''' </summary>
    Public NOrden As String
    ''' <summary>
    ''' Orden starts as Nothing, so calling a clsOrdenProduccion member through it before an
    ''' instance is assigned raises NullReferenceException.
    ''' </summary>
    Private Orden As clsOrdenProduccion
    Private NLinea As Integer
    Private IDProceso As Integer
    Private NArticulo As Integer
    Private Referencia As String
    Private Articulo As String
    Private TallaArt As String
    Private ColorArt As String
    Private Proceso As String
    Private NLote As String
    ''' <summary>
    ''' Every Boolean field from Creacion through EtiquetadoEnvase3 starts as False when the form is
    ''' constructed, so a flag reads True only after code sets it.
    ''' </summary>
    Private Creacion As Boolean
    Private Validacion As Boolean
    Private Envasado1 As Boolean
    Private Envasado2 As Boolean
    Private Envasado3 As Boolean
    Private Finalizacion As Boolean
    Private EnvasadoAutomatico1 As Boolean
    Private EnvasadoAutomatico2 As Boolean
    Private EnvasadoAutomatico3 As Boolean
    Private NombreEnvase1 As String
    Private NombreEnvase2 As String
    Private NombreEnvase3 As String
    ''' <summary>
    ''' The three CantidadAutomaticaEnvase counters, like every Integer field here, start at 0.
    ''' </summary>
    Private CantidadAutomaticaEnvase1 As Integer
    Private CantidadAutomaticaEnvase2 As Integer
    Private CantidadAutomaticaEnvase3 As Integer
    Private EtiquetadoUnidad As Boolean
    Private EtiquetadoEnvase1 As Boolean
    Private EtiquetadoEnvase2 As Boolean
    Private EtiquetadoEnvase3 As Boolean
    ''' <summary>
    ''' EnvActual1 to EnvActual3, like the other String fields, start as Nothing rather than an
    ''' empty string, so calling a method such as Trim on them before assignment throws
    ''' NullReferenceException.
    ''' </summary>
    Private EnvActual1 As String
    Private EnvActual2 As String
    Private EnvActual3 As String
    Private TipoEnvasadoProcesosAnteriores As Integer
    ''' <summary>
    ''' NAlmacen is a String while NPasillo, Hilera and Altura are Integers, so the three numeric
    ''' fields read 0 until set.
    ''' </summary>
    Private NAlmacen As String
    Private NPasillo As Integer
    Private Hilera As Integer
    Private Altura As Integer
    Private TipoProceso As Integer
    Private NProveedor As String
End Class
