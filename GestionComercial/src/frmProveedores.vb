' Declares, as fields of a Windows Forms form, the controls of a toolbar, a tab control, labels,
' text boxes, check boxes, combo boxes, date pickers, panels, buttons, grid columns and a timer,
' plus two private and three public state fields. Every control field is declared Friend
' WithEvents, so event handlers written with a Handles clause attach to whatever instance the
' field holds at the time. No field is given a value here: each control field starts as Nothing
' and must be assigned before any code reads its properties or relies on its events. The Boolean
' fields start as False and the String fields as Nothing.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmProveedores
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly, not only from this
    ''' form. Because the fields are WithEvents, assigning a new instance to one detaches its
    ''' Handles-bound handlers from the old object and attaches them to the new one.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' These ToolStripButton items raise Click only after they have been placed in a ToolStrip's
    ''' Items collection and that strip is on a visible form.
    ''' </summary>
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbProveedor As System.Windows.Forms.Label
    Friend WithEvents lbNProveedor As System.Windows.Forms.Label
    ''' <summary>
    ''' Being WithEvents, these two buttons can drive record-by-record navigation through Handles
    ''' clauses without any explicit AddHandler call.
    ''' </summary>
    Friend WithEvents btnSiguiente As System.Windows.Forms.Button
    Friend WithEvents btnAnterior As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents chMostrarObservacionesFacturas As System.Windows.Forms.CheckBox
    Friend WithEvents txtObservacionesFacturas As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chMostrarObservacionesAlbaranes As System.Windows.Forms.CheckBox
    Friend WithEvents txtObservacionesAlbaranes As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtTelefono2 As System.Windows.Forms.TextBox
    Friend WithEvents txtWeb As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    ''' <summary>
    ''' A ComboBox reports SelectedIndex -1 and SelectedItem Nothing when no entry is chosen, so
    ''' reading code must handle the empty case.
    ''' </summary>
    Friend WithEvents cbTipoIVA As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value is a DateTime and cannot be empty, so this control by itself cannot
    ''' represent a missing date. Setting Value outside MinDate and MaxDate throws an
    ''' ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents dtFechaAlta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtCodContable As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtNIF As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtEMail As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTelefono As System.Windows.Forms.TextBox
    Friend WithEvents txtPais As System.Windows.Forms.TextBox
    Friend WithEvents txtProvincia As System.Windows.Forms.TextBox
    Friend WithEvents txtPoblacion As System.Windows.Forms.TextBox
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents txtDireccion As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtCPostal As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtObservaciones As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCuentas As System.Windows.Forms.Button
    Friend WithEvents cbCuentas As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    ''' <summary>
    ''' A CheckBox's Checked property gives only True or False, even when the box shows the
    ''' indeterminate state.
    ''' </summary>
    Friend WithEvents ckFamiliaArticulos As System.Windows.Forms.CheckBox
    Friend WithEvents PanelMarcaArticulos As System.Windows.Forms.Panel
    Friend WithEvents lbRefMarcaArticulos As System.Windows.Forms.Label
    Friend WithEvents btnBuscarMarcaArticulos As System.Windows.Forms.Button
    Friend WithEvents lbMarcaArticulos As System.Windows.Forms.Label
    Friend WithEvents PanelCalidadArticulos As System.Windows.Forms.Panel
    Friend WithEvents lbRefcalidadArticulos As System.Windows.Forms.Label
    Friend WithEvents btnBuscarCalidadArticulos As System.Windows.Forms.Button
    Friend WithEvents lbCalidadArticulos As System.Windows.Forms.Label
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel15 As System.Windows.Forms.Panel
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Panel16 As System.Windows.Forms.Panel
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label38 As System.Windows.Forms.Label
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so a handler may touch these controls
    ''' directly. Tick fires only while Enabled is True, and a slow handler delays the next tick
    ''' rather than overlapping it.
    ''' </summary>
    Friend WithEvents tmrArticulos As System.Windows.Forms.Timer
    ''' <summary>
    ''' A DataGridViewTextBoxColumn shows nothing until it is added to a DataGridView's Columns
    ''' collection. A column instance can belong to only one grid at a time, and adding it to a
    ''' second grid throws an InvalidOperationException.
    ''' </summary>
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn16 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn17 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn18 As System.Windows.Forms.DataGridViewTextBoxColumn
    ''' <summary>
    ''' Each of these columns can be bound to a data source field through its DataPropertyName; the
    ''' cell value is Nothing or DBNull when the source has no value.
    ''' </summary>
    Friend WithEvents cNArticuloArticulos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaArticulos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferenciaProveedorArticulos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreArticulos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNombreProveedorArticulos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTallaArticulos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColorArticulos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioCosteArticulos As System.Windows.Forms.DataGridViewTextBoxColumn

    ''' <summary>
    ''' Both flags start as False, and nothing in this declaration sets or clears them. Any code
    ''' that relies on them has to keep them in step with the form's edits itself.
    ''' </summary>
    Private Modificado As Boolean
    Private ModificadoContacto As Boolean


    ''' <summary>
    ''' These public fields can be read by the code that opened the form once it closes. ok starts
    ''' as False, and nombre and codigo start as Nothing rather than an empty string, so a caller
    ''' reading them before they are set gets Nothing.
    ''' </summary>
    Public ok As Boolean
    Public nombre As String
    Public codigo As String


End Class
