' Declares the controls, public fields and native entry points of a Windows Forms dialog for a
' shipment's details. Its controls cover customer, carrier and delivery-address lookups, a grid of
' packages with quantity, three dimensions, cubic metres, weight, description and type, and a
' print drop-down. Public fields hold the shipment, delivery-note, customer and carrier data for
' other code to read or set, and two flags mark a new or modified shipment. The constructor runs
' InitializeComponent before any control is used, and Dispose releases the components container.
' Importing System.Math lets its functions be called unqualified, and Printing is an alias for
' System.Drawing.Printing.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Math
Imports Printing = System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dlgDetalleEnvioAntigua
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These fields are declared WithEvents so that Handles clauses elsewhere in the partial class
    ''' can bind their events. They stay Nothing until InitializeComponent creates them, so no code
    ''' may touch a control before the constructor has run.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents gbCliente As System.Windows.Forms.GroupBox
    Friend WithEvents btnBuscar As System.Windows.Forms.Button
    Friend WithEvents btnClientes As System.Windows.Forms.Button
    Friend WithEvents txtNCliente As System.Windows.Forms.TextBox
    Friend WithEvents lblNombre As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents gbDatosEnvio As System.Windows.Forms.GroupBox
    Friend WithEvents dtFechaEntrega As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtNExpedicion As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbEstado As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtFecha As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbCodigo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents cbDirecciones As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents btnBuscarTransportista As System.Windows.Forms.Button
    Friend WithEvents btnTransportistas As System.Windows.Forms.Button
    Friend WithEvents txtNTransportista As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbTransportista As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents txtNumBultos As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Tabla is the package grid. Of the columns declared for this form, cTipoBulto is the only
    ''' combo-box column and all the others are text columns.
    ''' </summary>
    Friend WithEvents Tabla As System.Windows.Forms.DataGridView
    Friend WithEvents lbTotal As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnGenerar As System.Windows.Forms.Button
    Friend WithEvents txtDestino As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtPrecioVenta As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtPrecioCoste As System.Windows.Forms.TextBox
    Friend WithEvents label As System.Windows.Forms.Label
    Friend WithEvents txtDestinatario As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents btnEliminar As System.Windows.Forms.Button
    Friend WithEvents btnAñadir As System.Windows.Forms.Button
    Friend WithEvents txtCodPostal As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cbProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnBuscarProvincia As System.Windows.Forms.Button
    Friend WithEvents btnProvincias As System.Windows.Forms.Button
    Friend WithEvents cbPais As System.Windows.Forms.ComboBox
    Friend WithEvents btnBuscarPais As System.Windows.Forms.Button
    Friend WithEvents btnPaises As System.Windows.Forms.Button
    Friend WithEvents cbPoblacion As System.Windows.Forms.ComboBox
    Friend WithEvents btnBuscarPoblacion As System.Windows.Forms.Button
    Friend WithEvents btnPoblaciones As System.Windows.Forms.Button
    Friend WithEvents chOficial As System.Windows.Forms.CheckBox
    Friend WithEvents btnVerListado As System.Windows.Forms.Button
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents chPortes As System.Windows.Forms.CheckBox
    Friend WithEvents lbNAlbaran As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' btnImprimir is a drop-down button, and its two menu items are the fields declared right
    ''' after it.
    ''' </summary>
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ETIQUETASENVIOToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HOJAAGENCIAToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NBulto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCant As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ancho As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Hondo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Largo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents metrosCub As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Kilo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents descripcion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoBulto As System.Windows.Forms.DataGridViewComboBoxColumn

    ''' <summary>
    ''' nuevoEnvio and modificarEnvio are independent Booleans that both start False, so any code
    ''' that reads them decides what happens when both are set.
    ''' </summary>
    Public nuevoEnvio As Boolean    '-> Variable para saber cuando se inserta un Nuevo envío
    ''' <summary>
    ''' NEnvio and NAlbaran are Strings, so they hold Nothing until they are assigned and must be
    ''' checked before use.
    ''' </summary>
    Public NEnvio As String         '-> El Id del envío
    Public NAlbaran As String       '-> El Albarán correspondiente
    Public modificarEnvio As Boolean    '-> Variable para cuando se va a modificar un envío


    ''' <summary>
    ''' Both fields are typed as the grid's TextBox editing control, which the grid hands out while
    ''' a cell is being edited. Both are Nothing until code assigns them.
    ''' </summary>
    Dim EditingControlNum As DataGridViewTextBoxEditingControl
    Dim EditingControlCar As DataGridViewTextBoxEditingControl
    ''' <summary>
    ''' tablaCargada starts False when the form is created.
    ''' </summary>
    Dim tablaCargada As Boolean     '-> Variable para cuando está cargada la tabla

    ''' <summary>
    ''' NumBultos starts at 0, and the String fields that follow start as Nothing.
    ''' </summary>
    Public NumBultos As Integer     '-> Número de Bultos
    Public NCliente As String       '-> El nombre del cliente
    Public Cliente As String        '-> Id del cliente
    Public dirEntrega As String     '-> Dirección de entrega
    ''' <summary>
    ''' Unless it is assigned, fechaAlbaran keeps Date's default value, midnight on 1 January of
    ''' year 1.
    ''' </summary>
    Public fechaAlbaran As Date     '-> Fecha del albarán de envío
    Public NTransportistaAlb As String   '-> El Id del Transportista
    Public NomTransportistaAlb As String    '-> El nombre del Transportista

    ''' <summary>
    ''' The alias binds this to the ANSI export of WritePrivateProfileString, which writes a key
    ''' value into a section of an INI-style file. A plain Declare also marshals its strings as
    ''' ANSI, matching that export.
    ''' </summary>
    Public Declare Function WritePrivateProfileString Lib "Kernel32" Alias "WritePrivateProfileStringA" (ByVal AppName As String, ByVal KeyName As String, ByVal keydefault As String, ByVal filename As String) As Long
    ''' <summary>
    ''' Declare binds these Ezttnt.dll routines on their first call, not when the form loads. If the
    ''' DLL cannot be found, DllNotFoundException is raised only at that call, and their String
    ''' arguments are passed as ANSI.
    ''' </summary>
    Public Declare Sub openport Lib "Ezttnt.dll" (ByVal no As String)
    Public Declare Sub sendcommand Lib "Ezttnt.dll" (ByVal command As String)
    Public Declare Sub closeport Lib "Ezttnt.dll" ()
    Public Declare Function isready Lib "Ezttnt.dll" () As Integer

    ''' <summary>
    ''' InitializeComponent builds and wires every control declared above, so any setup code added
    ''' here must come after it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure the base Form's Dispose still runs even if disposing the
        ' components container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone. components can also be Nothing when the designer created nothing that
            ' needs the container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Passing disposing through lets the base class release its window handle and its own
            ' resources along the same path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
