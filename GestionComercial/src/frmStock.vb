' Declares a stock form: a Windows Forms window whose constructor builds its controls through
' InitializeComponent, and whose Dispose override frees the designer's component container before
' the base form cleans up. The class also holds controls declared WithEvents, grid columns, and
' private state fields that the rest of the form shares. The constructor must run first, because
' the control fields stay Nothing until then.
Imports System.Drawing.Drawing2D
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmStock
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before any code reads the Friend control fields below, since
    ''' each one is Nothing until that call creates it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call (disposing True), because
        ' during finalization other managed objects may already be gone. The null check covers a
        ' form that has no designer components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This call sits outside the If so that the form's own handle and child controls are
        ' released on both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls with Handles clauses. Assigning a new
    ''' object to one of these fields moves those handlers to that object.
    ''' </summary>
    Friend WithEvents chFamilia As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtFamilia As System.Windows.Forms.TextBox
    Friend WithEvents DataGridViewTextBoxColumn24 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnEliminarTarifa As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnImprimirEtiq As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn25 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn26 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMedidaMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColorMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockMinMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNStockMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNStockMinMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNPrecioMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPendEntMatPrima As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ckArticulosSinStock As System.Windows.Forms.CheckBox
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColorArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTallaArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTemporadaArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCompraVentaArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockMinArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNStockActArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNStockMinArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMedidaArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNumEtiqArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ckMateriasPrimasSinStock As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Boolean fields start as False, and filtroP and filtroMateriasP start as Nothing. Of these
    ''' state fields, block is the only one that is Public, so code outside the form can read and
    ''' set it.
    ''' </summary>
    Private cargada As Boolean
    Public block As Boolean
    Private cargado As Boolean
    Private mostrado As Boolean
    Private cambiado As Boolean
    Private cambiadoM As Boolean
    Private cambiadoP As Boolean
    Private cambiadoMP As Boolean
    Private filtroP As String
    Private filtroMateriasP As String
    Private UbicacionArticulosTabla As String = ""
    Private UbicacionMatPrimasTabla As String = ""
    ''' <summary>
    ''' These start as Nothing until they are assigned. DataGridViewTextBoxEditingControl is the
    ''' TextBox-derived control that a DataGridView text cell hosts while it is being edited.
    ''' </summary>
    Private EditingControlNum As DataGridViewTextBoxEditingControl
    Private EditingControlNumEnt As DataGridViewTextBoxEditingControl
    Private EditingControlCar As DataGridViewTextBoxEditingControl
End Class
