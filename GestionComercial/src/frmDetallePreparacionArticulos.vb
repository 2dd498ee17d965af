' Declares the designer-side half of a Windows Forms window: its text box, group boxes, panel,
' button and data grid, two sets of grid columns, and disposal of the designer's component
' container. The constructor builds the controls, and only then do the WithEvents fields hold
' objects and their handlers attach. A few public and private fields carry state for the rest of
' the class; the shown code only initialises them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDetallePreparacionArticulos
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Only the component container is released, and only on an explicit Dispose; when
        ' disposing is False the call comes from finalization, where other managed objects may
        ' already be gone. The Nothing check covers a form that never received a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Base disposal runs in both cases so the base form's resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dgArticulosBase As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnBuscarArticulo As System.Windows.Forms.Button
    ''' <summary>
    ''' Two column sets follow: this AB-suffixed one, then from cReferencia on an unsuffixed set in
    ''' nearly the same order, which has no counterpart to cCantUniAB; each set ends in two button
    ''' columns.
    ''' </summary>
    Friend WithEvents cReferenciaAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarrasAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarras2AB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cRefClienteAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarrasCliAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cRefProvAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarrasProvAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticuloAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColorAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTallaAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrepararAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadPreparadaAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantUniAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMedidaAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadMedidaAB As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUbicacionesStockPrepararAB As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cUbicacionesStockPreparadoAB As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarras As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarras2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarrasCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCodBarrasProveedor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadPreparar As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadPreparada As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUbicacionesStockPreparar As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cUbicacionesStockPreparado As System.Windows.Forms.DataGridViewButtonColumn

    ''' <summary>
    ''' Created with the form instance, so it is an empty, non-Nothing table until filled or
    ''' replaced.
    ''' </summary>
    Public dtPedidos As New DataTable
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so comparisons against it need no null check.
    ''' </summary>
    Public NPreparacionCargar As String = ""
    Public Editando As Boolean = False
    ''' <summary>
    ''' Not created here, so it stays Nothing until something assigns it.
    ''' </summary>
    Public PreparacionArticulosCompuestos As clsPreparacionArticulosCompuestos
    Private EditingControlTexto As DataGridViewTextBoxEditingControl
    Private ValorAnteriorFila As Double

    ''' <summary>
    ''' Field initializers such as dtPedidos run before this body; InitializeComponent must then run
    ''' before any control field is used, because WithEvents fields stay Nothing until it assigns
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
