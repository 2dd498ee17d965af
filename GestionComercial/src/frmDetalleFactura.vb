<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDetalleFactura
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cCodigoIntrastat As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' This field starts as Nothing, not an empty string, until a caller assigns it. Checks on it
    ''' have to cover Nothing.
    ''' </summary>
    Public NFacturaCargar As String
    ''' <summary>
    ''' This field is Nothing until a caller assigns it, the same as NFacturaCargar.
    ''' </summary>
    Public NFacturaRectificar As String
    ''' <summary>
    ''' The grid reuses one editing control for many cells. A reference kept here points at
    ''' whichever cell is in edit right now, and handlers added to it stay attached when the user
    ''' moves to another cell.
    ''' </summary>
    Private EditingControlTexto As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' This is the same kind of shared editing control, here for dgVencimientos. It follows the
    ''' cell currently in edit, not a fixed column.
    ''' </summary>
    Private TextodgVencimientos As DataGridViewTextBoxEditingControl
    ' True until the form has loaded (as in dlgPedido): InitializeComponent checks chIvaXLinea, whose handler
    ' recalculates, before there is an invoice to recalculate.
    Private BloqueoCalculos As Boolean = True
    Private Editando As Boolean
    ''' <summary>
    ''' This field is Nothing until the form assigns it. Members of Factura cannot be read before
    ''' that.
    ''' </summary>
    Private Factura As clsFacturaSalida
    Private SerieDevolucion As String
    Private SerieProforma As String
    Private verB As Boolean
    ''' <summary>
    ''' The delivery notes to invoice (a public typed table from dsAplicacion): empty for a new invoice, as
    ''' dlgPedido.dtPresupuestos and frmDetalleAlbaran.dtPedidos; a caller fills it.
    ''' </summary>
    Public dtAlbaranes As New dsAplicacion.AlbaranesDataTable

End Class
