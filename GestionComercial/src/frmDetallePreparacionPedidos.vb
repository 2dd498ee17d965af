' Declares the designer-side half of a Windows Forms window that shows the detail of an order
' preparation in a grid. It also holds the public state that callers set before showing it: an
' orders table, a preparation identifier to load, an editing flag and a preparation object. The
' WithEvents fields hold the form's controls and grid columns, so the other half of the partial
' class can attach handlers to them with Handles clauses. The constructor runs InitializeComponent
' before anything else touches these fields, and Dispose releases the designer component container
' when the form is disposed explicitly.
Imports System.Data
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Web.UI.WebControls

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDetallePreparacionPedidos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Both tests matter: disposing is False when called from the finalizer, where managed
        ' objects must not be touched, and components stays Nothing when the designer added no
        ' container-owned components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs whatever the branch above did, so the base Form always releases its window handle
        ' and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Numbered columns use the designer's default names; because they are declared WithEvents,
    ''' assigning a new column object to one of these fields moves any Handles-bound handlers to the
    ''' new object.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn27 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn28 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn29 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn30 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn31 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn32 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn33 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn34 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbTipo As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn35 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' These two options choose whether delivery notes are grouped per order or per customer; any
    ''' code reading the choice must check the Checked property of these fields.
    ''' </summary>
    Friend WithEvents rbAlbaranarPorPedido As System.Windows.Forms.RadioButton
    Friend WithEvents rbAlbaranarPorCliente As System.Windows.Forms.RadioButton
    Friend WithEvents DataGridViewTextBoxColumn36 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn37 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn38 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn39 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarras As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarras2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarrasCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarrasProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' A check box column, so cells hold Boolean values rather than text, unlike most columns here.
    ''' </summary>
    Friend WithEvents cControlLotes As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadPreparar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadPreparada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Button columns raise the grid's CellContentClick event when clicked, instead of accepting
    ''' typed values.
    ''' </summary>
    Friend WithEvents cUbicacionesStockPreparar As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cUbicacionesStockPreparado As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteConDto1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDto2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporte As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Combo box columns only show values found in their item list or data source; other cell
    ''' values cause a DataError on the grid.
    ''' </summary>
    Friend WithEvents cTipoIva As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cPorcCom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cValCom As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNMotivoDevolucion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMotivoDevolucion As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents cNPedido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCoste As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioOfertaTarifa As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOfertaActivaTarifa As System.Windows.Forms.DataGridViewCheckBoxColumn

    ''' <summary>
    ''' Created empty at construction, so it is not Nothing unless a caller assigns Nothing to it.
    ''' </summary>
    Public dtPedidos As DataTable = New DataTable

    Public NPreparacionCargar As String = ""
    ''' <summary>
    ''' Starts as False; being public, a caller can set it before showing the form.
    ''' </summary>
    Public Editando As Boolean = False
    ''' <summary>
    ''' Stays Nothing until a caller assigns it, so code using it must run after that assignment.
    ''' </summary>
    Public PreparacionPedidos As clsPreparacionPedidos

    ''' <summary>
    ''' Typed as the control a DataGridView hosts while a text cell is in edit mode.
    ''' </summary>
    Private EditingControlTexto As DataGridViewTextBoxEditingControl

    ''' <summary>
    ''' InitializeComponent must come first, since the WithEvents fields above are Nothing until it
    ''' creates them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
