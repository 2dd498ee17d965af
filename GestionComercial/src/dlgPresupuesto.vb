' Declares the fields of a Windows Forms dialog that is split across partial class files and
' marked as designer-generated: twenty-two grid column fields (text box, combo box, check box and
' one project-defined date picker column), a public string that callers can set, two private
' references to text box editing controls, and a private Boolean flag.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgPresupuesto
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend WithEvents lets code in the same assembly reach each column and attach handlers
    ''' through Handles clauses.
    ''' </summary>
    Friend WithEvents CMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Each column with the Divisa suffix is declared next to its same-named counterpart.
    ''' </summary>
    Friend WithEvents cPrecioDivisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteConDto1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteConDto1Divisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDto2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteDivisa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNTipoIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoIva As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cPorcCom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cValCom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioOfertaTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOfertaActivaTarifa As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cClase As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cNumero As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' This column type comes from the project's own namespace, not from System.Windows.Forms.
    ''' </summary>
    Friend WithEvents cFecha As GestionComercial.DataGridDatePickerColumna
    Friend WithEvents cTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTotalDivisa As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Public, so a caller can assign it before showing the dialog; it is Nothing until then.
    ''' </summary>
    Public NPresupuestoCargar As String
    Private EditingControlTexto As System.Windows.Forms.DataGridViewTextBoxEditingControl
    Private TextodgVencimientos As System.Windows.Forms.DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' Defaults to False until some code assigns it.
    ''' </summary>
    Private ivaxlineaVentas As Boolean
End Class
