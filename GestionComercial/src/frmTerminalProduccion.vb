' Declares the designer-maintained half of a Windows Forms window: its constructor, the disposal
' override, the control fields and two user32 imports. The constructor runs InitializeComponent
' before anything else touches the controls. Dispose releases the components container only on an
' explicit dispose, then always hands off to the base Form. The fields are declared WithEvents, so
' handlers can attach to them through Handles clauses, and the three timers raise their Tick
' events on the UI thread.
Imports System.Data.SqlClient
Imports System.Threading
Imports System.Globalization.CultureInfo
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTerminalProduccion
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields have no initializers and hold Nothing until they are assigned, so
    ''' InitializeComponent must run here before any code uses a control.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base Form still releases its window handle and resources even if
        ' disposing the container throws.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects may already be collected, so the container is left alone; it can also be
            ' Nothing when no component was added to it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A System.Windows.Forms.Timer ticks through the message loop on the UI thread, so its
    ''' handlers may update controls directly, but a slow handler freezes the window until it
    ''' returns.
    ''' </summary>
    Friend WithEvents tmrLectorCodigosBarras As System.Windows.Forms.Timer
    Friend WithEvents btnFinalizarJornada As System.Windows.Forms.Button
    Friend WithEvents cIdLinea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lbStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnControlMaquinas As System.Windows.Forms.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents SplitContainer3 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cOperario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNOperario As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDetalleOperario As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cNProceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cProceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEstadoProceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tmrLector As System.Windows.Forms.Timer
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbTipo As System.Windows.Forms.ComboBox
    Friend WithEvents dgTareas As System.Windows.Forms.DataGridView
    Friend WithEvents txtObservacionesTarea As System.Windows.Forms.TextBox
    Friend WithEvents txtDescripcion As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents cNTarea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaTarea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDescripcionTarea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColorFilaTarea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNOrden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDescripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColorFila As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tmrBascula As System.Windows.Forms.Timer
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lbEstadoBascula As System.Windows.Forms.ToolStripStatusLabel

#Region "Declaraciones User32"

    'Declare que permite obtener en cada momento la Venta que tiene el Foco.
    Declare Function GetForegroundWindow Lib "user32" Alias "GetForegroundWindow" () As IntPtr
    ''' <summary>
    ''' Auto lets the runtime choose the ANSI or Unicode entry point. The ByRef argument receives
    ''' the id of the process that owns the window, and the return value is the id of the thread
    ''' that created it. Paired with GetForegroundWindow, it identifies the process that owns the
    ''' focused window.
    ''' </summary>
    Declare Auto Function GetWindowThreadProcessId Lib "user32" (ByVal hWnd As IntPtr, ByRef ProcessId As UInteger) As UInteger

#End Region

End Class
