' Declares the designer-managed controls and private state of a stock listing form. It has a tree
' grid whose columns hold article name, reference, colour and size, followed by production,
' purchase, sales and stock quantities and then price and amount. Around the grid sit option check
' boxes, a grouping combo box, family and subfamily filter panels and labels for totals. The
' constructor builds the controls through InitializeComponent, and the Dispose override releases
' the components container before the base form is disposed. Three private fields hold a data
' table, a condition string and an elements table, all created with the instance.
Imports CrystalDecisions.CrystalReports.Engine
Imports GestionComercial.Funciones
Imports AdvancedDataGridView
Imports Controles
Imports View.Mensajes

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmListadoStockComercial
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label11 As System.Windows.Forms.Label
    ''' <summary>
    ''' WithEvents lets handlers for this check box and the other controls be bound with Handles
    ''' clauses instead of AddHandler calls.
    ''' </summary>
    Friend WithEvents chValorado As System.Windows.Forms.CheckBox
    Friend WithEvents lbTotalImp As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' The grid comes from the AdvancedDataGridView library, so rows can nest under parent rows
    ''' instead of forming a flat list.
    ''' </summary>
    Friend WithEvents TreeGrid As AdvancedDataGridView.TreeGridView
    Friend WithEvents lbTotalVenta As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbAgrupacion As System.Windows.Forms.ComboBox
    Friend WithEvents PanelFamilia As System.Windows.Forms.Panel
    Friend WithEvents ckSubfamilia As System.Windows.Forms.CheckBox
    Friend WithEvents lbRefFamilia As System.Windows.Forms.Label
    Friend WithEvents lbFamilia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarFamilia As System.Windows.Forms.Button
    Friend WithEvents PanelSubfamilia As System.Windows.Forms.Panel
    Friend WithEvents lbRefSubfamilia As System.Windows.Forms.Label
    Friend WithEvents lbSubfamilia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarSubfamilia As System.Windows.Forms.Button
    Friend WithEvents chPendientesServir As System.Windows.Forms.CheckBox
    Friend WithEvents chPendientesRecibir As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbTotalStockPreparacion As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lbTotalStockActual As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbTotalStockAlbaranado As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' Of all the grid columns, only this first one is a TreeGridColumn, the kind that carries the
    ''' row hierarchy; the rest are plain text columns.
    ''' </summary>
    Friend WithEvents cNombreArticulo2 As AdvancedDataGridView.TreeGridColumn
    Friend WithEvents cReferencia2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPendienteProducir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cProducido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cProduccion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockPendienteRecibir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockRecibido As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockCompra As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockPendienteServir As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockAlbaranado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockFacturado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cVenta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockActual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockPreparacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockDisponible As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockPotencial2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecio2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporte2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PanelProduccion As System.Windows.Forms.Panel
    Friend WithEvents lbPendienteProducir As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lbProduccion As System.Windows.Forms.Label
    Friend WithEvents lbProducido As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents chPendienteProducir As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Field initializers run before the constructor body, so this typed table already exists,
    ''' empty, when InitializeComponent is called.
    ''' </summary>
    Private dtStockComercial As New DataSetImp.EstStockComercialDataTable
    ''' <summary>
    ''' Starts as an empty string, so it is not Nothing when the form is created.
    ''' </summary>
    Private Condiciones As String = ""
    ''' <summary>
    ''' Created empty with the form, like the stock table above.
    ''' </summary>
    Private dtFiltroArticulos As New dsAplicacion.ElementosDataTable

    ''' <summary>
    ''' The WithEvents fields stay Nothing until InitializeComponent runs, so no control may be
    ''' touched before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the components container
        ' throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True), and the
            ' Nothing check covers a form that never created one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Lets the base Form release its handle and child controls last, after this form's own
            ' resources.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
