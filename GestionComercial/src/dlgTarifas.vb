' Declares the designer half of a partial Windows Forms dialog: its control fields, a container
' for non-visual components and a few public fields that calling code can set or read. The
' constructor builds the controls through InitializeComponent, and Dispose releases the component
' container before handing off to the base Form. Every control is a WithEvents field, so any
' Handles clause that names a control is wired up when that control is assigned to its field.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgTarifas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run first, because every control field stays Nothing until it is
    ''' assigned there, and touching one earlier would throw a NullReferenceException.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose call, where disposing is True; on
        ' the finalizer path the managed objects may already be finalized. The Nothing test covers
        ' a form for which no component container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call always runs, whatever the value of disposing, so the child controls and
        ' the window handle are released in both paths.
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from anywhere in the assembly, not just this form.
    ''' WithEvents rebinds handlers whenever a field is reassigned, so replacing a control at run
    ''' time moves its events to the new instance.
    ''' </summary>
    Friend WithEvents Datos As System.Windows.Forms.GroupBox
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents Tabla1 As System.Windows.Forms.GroupBox
    Friend WithEvents Tabla As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents chDefecto As System.Windows.Forms.CheckBox
    Friend WithEvents txtComision As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chTPV As System.Windows.Forms.CheckBox
    Friend WithEvents ckDesactivada As System.Windows.Forms.CheckBox
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtReferencia As System.Windows.Forms.TextBox
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents TablaOperaciones As System.Windows.Forms.ListView
    Friend WithEvents btnEliminarOperacion As System.Windows.Forms.Button
    Friend WithEvents btnAñadirOperacion As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnAplicarOperaciones As System.Windows.Forms.Button
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Barra As System.Windows.Forms.ProgressBar
    Friend WithEvents gbAplicarOperaciones As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' A ToolTip is a non-visual component rather than a child control, so it is among the objects
    ''' released by the components container in Dispose.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TablaBaremos As System.Windows.Forms.ListView
    Friend WithEvents cComisionBaremos As System.Windows.Forms.ColumnHeader
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnAñadirBaremo As System.Windows.Forms.Button
    Friend WithEvents btnEliminarBaremo As System.Windows.Forms.Button
    Friend WithEvents btnModificarBaremo As System.Windows.Forms.Button
    Friend WithEvents opComisionBaremos As System.Windows.Forms.RadioButton
    Friend WithEvents opComisionFija As System.Windows.Forms.RadioButton
    Friend WithEvents cDtoInferiorBaremos As System.Windows.Forms.ColumnHeader
    Friend WithEvents cDtoSuperiorBaremos As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnActualizarComisiones As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbDivisa As System.Windows.Forms.ComboBox
    Friend WithEvents cComisionOfertaBaremos As System.Windows.Forms.ColumnHeader
    Friend WithEvents PanelComisionFija As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtComisionFijaOferta As System.Windows.Forms.TextBox
    Friend WithEvents btnAsignartarifasClientes As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents chTarifaWeb As System.Windows.Forms.CheckBox
    Friend WithEvents ckMinimos As System.Windows.Forms.CheckBox
    Friend WithEvents PanelOperacionesComisiones As System.Windows.Forms.Panel

    ''' <summary>
    ''' These public strings start as Nothing, not an empty string, until code assigns them, so any
    ''' reader must allow for Nothing.
    ''' </summary>
    Public Referencia As String
    Public Descripcion As String
    Public Codigo As String

    ''' <summary>
    ''' Ok starts as False, so a caller that reads it without any code having set it sees False.
    ''' </summary>
    Public Ok As Boolean

    ''' <summary>
    ''' Modificado is private, so only code inside this class can change it. It also starts as
    ''' False.
    ''' </summary>
    Private Modificado As Boolean

    ''' <summary>
    ''' Origen is public and starts as False, so it keeps that value unless a caller sets it before
    ''' using the dialog.
    ''' </summary>
    Public Origen As Boolean

End Class
