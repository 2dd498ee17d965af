' Holds the grid columns and working state of a designer-generated Windows Forms form. The public
' fields, such as identifiers, string arrays with their counts and several Boolean flags, can be
' set by other code before or while the form is used. The private fields keep running Double
' amounts and state for grid editing.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDetalleFacturaEntrada
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods of this class handle these grid columns' events through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents cPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Combo box columns limit a cell's value to a list of items, unlike the text columns above.
    ''' </summary>
    Friend WithEvents cTipoIva As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cNAlbaran As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoGasto As System.Windows.Forms.DataGridViewComboBoxColumn

#Region " Declaraciones "

    Public archivado As Boolean
    Public NFactura As String
    Public NProveedor As String
    Dim NuevaFactura As Boolean
    Dim Contador1 As Integer

    Dim TotalMateriales As Double
    ''' <summary>
    ''' Most String arrays here pair with an Integer count field, such as Albaranes with NAlbaranes,
    ''' and stay Nothing until assigned.
    ''' </summary>
    Public Albaranes() As String
    Public NAlbaranes As Integer
    Public AlbaranesP() As String
    Public NAlbaranesP As Integer
    Public ProcedenteAlbaran As Boolean

    Public NFacturaAnt As String
    Public FacturaTransportista As Boolean

    Public NAlbaranesMat As Integer
    Public AlbaranesMat() As String
    Public procedenteAlbaranMat As Boolean

    Public totalComisiones As Double
    Public conceptoComisiones As String
    Public facturaComisiones As Boolean
    Public facturasCom() As String

    Public editando As Boolean

    ''' <summary>
    ''' These Double fields start at zero in each new form instance.
    ''' </summary>
    Dim ImporteMateriales As Double
    Dim ImporteNoMateriales As Double
    Dim Importe As Double

    Dim ImporteTotal As Double

    Dim tablaCargada As Boolean

    ''' <summary>
    ''' Stays Nothing until an editing control is assigned to it.
    ''' </summary>
    Private EditingControlTexto As DataGridViewTextBoxEditingControl
    Dim TextodgVencimientos As DataGridViewTextBoxEditingControl


    Dim indiceSerie As Integer

    Dim ivaxlineaCompras As Boolean
    Dim modificandoIva As Boolean

    Dim albaranesCosteMedio As Integer

#End Region

End Class
