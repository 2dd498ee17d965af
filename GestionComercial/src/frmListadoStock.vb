' Declares the controls and form-level state of a Windows Forms stock listing window, in two sets:
' one for current stock and one, mostly suffixed with Fecha, for stock between dates. Each control
' is a WithEvents field, so Handles clauses elsewhere in the partial class can bind to it, and
' reassigning a field moves those handlers to the new control. The constructor must run
' InitializeComponent before any control is touched, because every control field stays Nothing
' until it is assigned.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports GestionComercial.Utilidades

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmListadoStock
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents dtCreacionHastaFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents ckFechaCreacionFecha As System.Windows.Forms.CheckBox
    Friend WithEvents btnGenerarListaFecha As System.Windows.Forms.Button
    ''' <summary>
    ''' The next three groups repeat one layout, a panel, a reference label, a search button and a
    ''' value label, for Marca, Calidad and Temporada respectively.
    ''' </summary>
    Friend WithEvents pMarcaFecha As System.Windows.Forms.Panel
    Friend WithEvents lbRefMarcaFecha As System.Windows.Forms.Label
    Friend WithEvents btnBuscarMarcaFecha As System.Windows.Forms.Button
    Friend WithEvents lbMarcaFecha As System.Windows.Forms.Label
    Friend WithEvents pCalidadFecha As System.Windows.Forms.Panel
    Friend WithEvents lbRefCalidadFecha As System.Windows.Forms.Label
    Friend WithEvents btnBuscarCalidadFecha As System.Windows.Forms.Button
    Friend WithEvents lbCalidadFecha As System.Windows.Forms.Label
    Friend WithEvents pTemporadaFecha As System.Windows.Forms.Panel
    Friend WithEvents lbRefTemporadaFecha As System.Windows.Forms.Label
    Friend WithEvents btnBuscarTemporadaFecha As System.Windows.Forms.Button
    Friend WithEvents lbTemporadaFecha As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbTotalStockFecha As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents pStockAFecha As System.Windows.Forms.Panel
    Friend WithEvents dtStockFechaDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dtStockFechaHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents ckStockEntreFechas As System.Windows.Forms.CheckBox
    Friend WithEvents PanelUbicacion As System.Windows.Forms.Panel
    Friend WithEvents ckUbicacion As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarAlmacenes As System.Windows.Forms.Button
    Friend WithEvents lbAlmacenes As System.Windows.Forms.Label
    Friend WithEvents btnBuscarAlmacenesFechas As System.Windows.Forms.Button
    Friend WithEvents lbAlmacenesFechas As System.Windows.Forms.Label
    Friend WithEvents ckUbicacionFechas As System.Windows.Forms.CheckBox
    Friend WithEvents PanelUbicacionFechas As System.Windows.Forms.Panel
    ''' <summary>
    ''' Columns of the dated grid: besides the article identity columns it holds a single stock
    ''' total, with unit and total cost added after it.
    ''' </summary>
    Friend WithEvents cNArticuloFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaArticuloFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreArticuloFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColorArticulofecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTallaArticulofecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStTotalFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioCoste As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCosteTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbCoste As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' A split button, so clicking its main part can run a default action while the drop-down
    ''' offers the Valorado and NoValorado items separately.
    ''' </summary>
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents ValoradoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NoValoradoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ckMinimos As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Columns of the current-stock grid break stock into cStPrep, cStReserv and cStDisp, and show
    ''' cMinimo beside cStTotal, unlike the dated grid.
    ''' </summary>
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColorArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTallaArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStPrep As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStReserv As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStDisp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMinimo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStTotal As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Two separate table instances, so rows held in one never appear in the other; both are
    ''' created along with the form, so they are never Nothing while it exists.
    ''' </summary>
    Dim dtFiltroAlmacenes As New dsAplicacion.ElementosDataTable
    Dim dtFiltroAlmacenesFechas As New dsAplicacion.ElementosDataTable
    ''' <summary>
    ''' Instance field shared by every member of this partial class, so its text lasts as long as
    ''' the form rather than a single call.
    ''' </summary>
    Dim Condiciones As String = ""

    ''' <summary>
    ''' InitializeComponent must stay the first call, since nothing else here creates the controls
    ''' declared above.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
