<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInventario
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInventario))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnBuscar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lbCodigo = New System.Windows.Forms.Label
        Me.lbFechaApertura = New System.Windows.Forms.Label
        Me.lbFechaCierre = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lbEstado = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.btnFinalizarInventario = New System.Windows.Forms.Button
        Me.btnCerrarInventario = New System.Windows.Forms.Button
        Me.btnCancelarInventario = New System.Windows.Forms.Button
        Me.Tabla = New System.Windows.Forms.DataGridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.PanelFamilia = New System.Windows.Forms.Panel
        Me.lbRefFamilia = New System.Windows.Forms.Label
        Me.lbFamilia = New System.Windows.Forms.Label
        Me.btnBuscarFamila = New System.Windows.Forms.Button
        Me.ckFamilia = New System.Windows.Forms.CheckBox
        Me.pArticulo = New System.Windows.Forms.Panel
        Me.btnBuscarArticulo = New System.Windows.Forms.Button
        Me.txtReferencia = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtArticulo = New System.Windows.Forms.TextBox
        Me.chUbicacion = New System.Windows.Forms.CheckBox
        Me.pUbicacion = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbAltura = New System.Windows.Forms.ComboBox
        Me.cbAlmacen = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.cbPasillo = New System.Windows.Forms.ComboBox
        Me.cbHilera = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.chArticulo = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pResumen = New System.Windows.Forms.Panel
        Me.lbTotal = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnEliminarPtesConfirmar = New System.Windows.Forms.Button
        Me.btnEliminarRegistro = New System.Windows.Forms.Button
        Me.pProgreso = New System.Windows.Forms.Panel
        Me.Label11 = New System.Windows.Forms.Label
        Me.BarraProgreso = New System.Windows.Forms.ProgressBar
        Me.btnAñadirRegistro = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.bw = New System.ComponentModel.BackgroundWorker
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn14 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn15 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cUbicacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cNLote = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMedida = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cStockApertura = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cCantidadPreparacion = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cMovimientos = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cVerMovimientos = New System.Windows.Forms.DataGridViewButtonColumn
        Me.cStockActual = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cConfirmado = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cPrecio = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cImporte = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.PanelFamilia.SuspendLayout()
        Me.pArticulo.SuspendLayout()
        Me.pUbicacion.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pResumen.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.pProgreso.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.ToolStripSeparator2, Me.btnBuscar, Me.ToolStripSeparator3, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1344, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(23, 22)
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnNuevo
        '
        Me.btnNuevo.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNuevo.Image = CType(resources.GetObject("btnNuevo.Image"), System.Drawing.Image)
        Me.btnNuevo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNuevo.Name = "btnNuevo"
        Me.btnNuevo.Size = New System.Drawing.Size(23, 22)
        Me.btnNuevo.ToolTipText = "Nuevo (F2)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnBuscar
        '
        Me.btnBuscar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBuscar.Image = CType(resources.GetObject("btnBuscar.Image"), System.Drawing.Image)
        Me.btnBuscar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBuscar.Name = "btnBuscar"
        Me.btnBuscar.Size = New System.Drawing.Size(23, 22)
        Me.btnBuscar.ToolTipText = "Buscar (F5)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Enabled = False
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.ToolTipText = "Imprimir (F6)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox1.Controls.Add(Me.btnFinalizarInventario)
        Me.GroupBox1.Controls.Add(Me.btnCerrarInventario)
        Me.GroupBox1.Controls.Add(Me.btnCancelarInventario)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1344, 169)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Datos del Inventario"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 165.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 220.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 813.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbCodigo, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.lbFechaApertura, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.lbFechaCierre, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbEstado, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 17)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1338, 100)
        Me.TableLayoutPanel1.TabIndex = 116
        '
        'Label1
        '
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(15, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 25)
        Me.Label1.TabIndex = 110
        Me.Label1.Text = "Fecha Apertura:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 25)
        Me.Label2.TabIndex = 111
        Me.Label2.Text = "Código:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCodigo
        '
        Me.lbCodigo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbCodigo.BackColor = System.Drawing.Color.LightYellow
        Me.lbCodigo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCodigo.Location = New System.Drawing.Point(140, 1)
        Me.lbCodigo.Margin = New System.Windows.Forms.Padding(0)
        Me.lbCodigo.Name = "lbCodigo"
        Me.lbCodigo.Size = New System.Drawing.Size(38, 22)
        Me.lbCodigo.TabIndex = 112
        Me.lbCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFechaApertura
        '
        Me.lbFechaApertura.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbFechaApertura.BackColor = System.Drawing.Color.LightYellow
        Me.lbFechaApertura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFechaApertura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFechaApertura.Location = New System.Drawing.Point(140, 26)
        Me.lbFechaApertura.Margin = New System.Windows.Forms.Padding(0)
        Me.lbFechaApertura.Name = "lbFechaApertura"
        Me.lbFechaApertura.Size = New System.Drawing.Size(157, 22)
        Me.lbFechaApertura.TabIndex = 113
        Me.lbFechaApertura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFechaCierre
        '
        Me.lbFechaCierre.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbFechaCierre.BackColor = System.Drawing.Color.LightYellow
        Me.lbFechaCierre.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFechaCierre.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFechaCierre.Location = New System.Drawing.Point(140, 51)
        Me.lbFechaCierre.Margin = New System.Windows.Forms.Padding(0)
        Me.lbFechaCierre.Name = "lbFechaCierre"
        Me.lbFechaCierre.Size = New System.Drawing.Size(157, 22)
        Me.lbFechaCierre.TabIndex = 116
        Me.lbFechaCierre.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(15, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 25)
        Me.Label7.TabIndex = 114
        Me.Label7.Text = "Fecha Cierre:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbEstado
        '
        Me.lbEstado.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbEstado.BackColor = System.Drawing.Color.LightYellow
        Me.lbEstado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEstado.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEstado.Location = New System.Drawing.Point(140, 76)
        Me.lbEstado.Margin = New System.Windows.Forms.Padding(0)
        Me.lbEstado.Name = "lbEstado"
        Me.lbEstado.Size = New System.Drawing.Size(157, 22)
        Me.lbEstado.TabIndex = 117
        Me.lbEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(15, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(122, 25)
        Me.Label6.TabIndex = 118
        Me.Label6.Text = "Estado:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnFinalizarInventario
        '
        Me.btnFinalizarInventario.Enabled = False
        Me.btnFinalizarInventario.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFinalizarInventario.Image = CType(resources.GetObject("btnFinalizarInventario.Image"), System.Drawing.Image)
        Me.btnFinalizarInventario.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFinalizarInventario.Location = New System.Drawing.Point(310, 122)
        Me.btnFinalizarInventario.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFinalizarInventario.Name = "btnFinalizarInventario"
        Me.btnFinalizarInventario.Size = New System.Drawing.Size(157, 40)
        Me.btnFinalizarInventario.TabIndex = 119
        Me.btnFinalizarInventario.Text = "Finalizar Inventario"
        Me.btnFinalizarInventario.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnFinalizarInventario, "Finalizar Inventario")
        Me.btnFinalizarInventario.UseVisualStyleBackColor = True
        '
        'btnCerrarInventario
        '
        Me.btnCerrarInventario.Enabled = False
        Me.btnCerrarInventario.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrarInventario.Image = CType(resources.GetObject("btnCerrarInventario.Image"), System.Drawing.Image)
        Me.btnCerrarInventario.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCerrarInventario.Location = New System.Drawing.Point(143, 122)
        Me.btnCerrarInventario.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCerrarInventario.Name = "btnCerrarInventario"
        Me.btnCerrarInventario.Size = New System.Drawing.Size(157, 40)
        Me.btnCerrarInventario.TabIndex = 121
        Me.btnCerrarInventario.Text = "Cerrar y Dejar Pendiente"
        Me.btnCerrarInventario.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnCerrarInventario, "Cerrar Inventario")
        Me.btnCerrarInventario.UseVisualStyleBackColor = True
        '
        'btnCancelarInventario
        '
        Me.btnCancelarInventario.Enabled = False
        Me.btnCancelarInventario.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelarInventario.Image = CType(resources.GetObject("btnCancelarInventario.Image"), System.Drawing.Image)
        Me.btnCancelarInventario.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelarInventario.Location = New System.Drawing.Point(478, 122)
        Me.btnCancelarInventario.Margin = New System.Windows.Forms.Padding(0)
        Me.btnCancelarInventario.Name = "btnCancelarInventario"
        Me.btnCancelarInventario.Size = New System.Drawing.Size(157, 40)
        Me.btnCancelarInventario.TabIndex = 120
        Me.btnCancelarInventario.Text = "Cancelar Inventario"
        Me.btnCancelarInventario.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.btnCancelarInventario, "Cancelar Inventario")
        Me.btnCancelarInventario.UseVisualStyleBackColor = True
        '
        'Tabla
        '
        Me.Tabla.AllowUserToAddRows = False
        Me.Tabla.AllowUserToDeleteRows = False
        Me.Tabla.BackgroundColor = System.Drawing.Color.White
        Me.Tabla.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cUbicacion, Me.cNArticulo, Me.cReferencia, Me.cArticulo, Me.cTalla, Me.cColor, Me.cNLote, Me.cMedida, Me.cStockApertura, Me.cCantidad, Me.cCantidadPreparacion, Me.cMovimientos, Me.cVerMovimientos, Me.cStockActual, Me.cConfirmado, Me.cPrecio, Me.cImporte})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Location = New System.Drawing.Point(0, 32)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(1338, 328)
        Me.Tabla.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(3, 17)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1338, 102)
        Me.Panel1.TabIndex = 4
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 140.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.PanelFamilia, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.ckFamilia, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.pArticulo, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.chUbicacion, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.pUbicacion, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.chArticulo, 0, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 4
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 26.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(1338, 100)
        Me.TableLayoutPanel2.TabIndex = 9
        '
        'PanelFamilia
        '
        Me.PanelFamilia.Controls.Add(Me.lbRefFamilia)
        Me.PanelFamilia.Controls.Add(Me.lbFamilia)
        Me.PanelFamilia.Controls.Add(Me.btnBuscarFamila)
        Me.PanelFamilia.Location = New System.Drawing.Point(143, 55)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(626, 20)
        Me.PanelFamilia.TabIndex = 289
        Me.PanelFamilia.Visible = False
        '
        'lbRefFamilia
        '
        Me.lbRefFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefFamilia.Location = New System.Drawing.Point(0, 0)
        Me.lbRefFamilia.Name = "lbRefFamilia"
        Me.lbRefFamilia.Size = New System.Drawing.Size(102, 20)
        Me.lbRefFamilia.TabIndex = 274
        Me.lbRefFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFamilia
        '
        Me.lbFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFamilia.Location = New System.Drawing.Point(108, 0)
        Me.lbFamilia.Name = "lbFamilia"
        Me.lbFamilia.Size = New System.Drawing.Size(476, 20)
        Me.lbFamilia.TabIndex = 273
        Me.lbFamilia.Text = "<NINGUNA>"
        Me.lbFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarFamila
        '
        Me.btnBuscarFamila.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFamila.Image = CType(resources.GetObject("btnBuscarFamila.Image"), System.Drawing.Image)
        Me.btnBuscarFamila.Location = New System.Drawing.Point(591, 0)
        Me.btnBuscarFamila.Name = "btnBuscarFamila"
        Me.btnBuscarFamila.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarFamila.TabIndex = 265
        Me.btnBuscarFamila.TabStop = False
        '
        'ckFamilia
        '
        Me.ckFamilia.AutoSize = True
        Me.ckFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFamilia.Location = New System.Drawing.Point(3, 55)
        Me.ckFamilia.Name = "ckFamilia"
        Me.ckFamilia.Size = New System.Drawing.Size(66, 17)
        Me.ckFamilia.TabIndex = 288
        Me.ckFamilia.Text = "Familia"
        '
        'pArticulo
        '
        Me.pArticulo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.pArticulo.Controls.Add(Me.btnBuscarArticulo)
        Me.pArticulo.Controls.Add(Me.txtReferencia)
        Me.pArticulo.Controls.Add(Me.Label5)
        Me.pArticulo.Controls.Add(Me.Label3)
        Me.pArticulo.Controls.Add(Me.txtArticulo)
        Me.pArticulo.Location = New System.Drawing.Point(140, 27)
        Me.pArticulo.Margin = New System.Windows.Forms.Padding(0)
        Me.pArticulo.Name = "pArticulo"
        Me.pArticulo.Size = New System.Drawing.Size(982, 24)
        Me.pArticulo.TabIndex = 11
        Me.pArticulo.Visible = False
        '
        'btnBuscarArticulo
        '
        Me.btnBuscarArticulo.BackColor = System.Drawing.Color.White
        Me.btnBuscarArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarArticulo.Image = CType(resources.GetObject("btnBuscarArticulo.Image"), System.Drawing.Image)
        Me.btnBuscarArticulo.Location = New System.Drawing.Point(806, 0)
        Me.btnBuscarArticulo.Name = "btnBuscarArticulo"
        Me.btnBuscarArticulo.Size = New System.Drawing.Size(31, 24)
        Me.btnBuscarArticulo.TabIndex = 298
        Me.ToolTip1.SetToolTip(Me.btnBuscarArticulo, "Buscar Artículo")
        Me.btnBuscarArticulo.UseVisualStyleBackColor = False
        '
        'txtReferencia
        '
        Me.txtReferencia.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtReferencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReferencia.Location = New System.Drawing.Point(79, 0)
        Me.txtReferencia.Margin = New System.Windows.Forms.Padding(0)
        Me.txtReferencia.Name = "txtReferencia"
        Me.txtReferencia.Size = New System.Drawing.Size(167, 21)
        Me.txtReferencia.TabIndex = 297
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(258, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 296
        Me.Label5.Text = "Artículo:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(73, 13)
        Me.Label3.TabIndex = 295
        Me.Label3.Text = "Referencia:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtArticulo
        '
        Me.txtArticulo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.txtArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArticulo.Location = New System.Drawing.Point(316, 0)
        Me.txtArticulo.Margin = New System.Windows.Forms.Padding(0)
        Me.txtArticulo.Name = "txtArticulo"
        Me.txtArticulo.Size = New System.Drawing.Size(487, 21)
        Me.txtArticulo.TabIndex = 10
        '
        'chUbicacion
        '
        Me.chUbicacion.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chUbicacion.AutoSize = True
        Me.chUbicacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chUbicacion.Location = New System.Drawing.Point(3, 4)
        Me.chUbicacion.Name = "chUbicacion"
        Me.chUbicacion.Size = New System.Drawing.Size(133, 17)
        Me.chUbicacion.TabIndex = 7
        Me.chUbicacion.Text = "Ubicación Almacén"
        '
        'pUbicacion
        '
        Me.pUbicacion.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.pUbicacion.Controls.Add(Me.Label4)
        Me.pUbicacion.Controls.Add(Me.cbAltura)
        Me.pUbicacion.Controls.Add(Me.cbAlmacen)
        Me.pUbicacion.Controls.Add(Me.Label8)
        Me.pUbicacion.Controls.Add(Me.Label9)
        Me.pUbicacion.Controls.Add(Me.cbPasillo)
        Me.pUbicacion.Controls.Add(Me.cbHilera)
        Me.pUbicacion.Controls.Add(Me.Label10)
        Me.pUbicacion.Location = New System.Drawing.Point(140, 1)
        Me.pUbicacion.Margin = New System.Windows.Forms.Padding(0)
        Me.pUbicacion.Name = "pUbicacion"
        Me.pUbicacion.Size = New System.Drawing.Size(982, 24)
        Me.pUbicacion.TabIndex = 8
        Me.pUbicacion.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(15, 4)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 13)
        Me.Label4.TabIndex = 299
        Me.Label4.Text = "Almacén:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbAltura
        '
        Me.cbAltura.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAltura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAltura.FormattingEnabled = True
        Me.cbAltura.Location = New System.Drawing.Point(728, 1)
        Me.cbAltura.Name = "cbAltura"
        Me.cbAltura.Size = New System.Drawing.Size(75, 21)
        Me.cbAltura.TabIndex = 3
        '
        'cbAlmacen
        '
        Me.cbAlmacen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAlmacen.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbAlmacen.FormattingEnabled = True
        Me.cbAlmacen.Location = New System.Drawing.Point(79, 0)
        Me.cbAlmacen.Name = "cbAlmacen"
        Me.cbAlmacen.Size = New System.Drawing.Size(286, 21)
        Me.cbAlmacen.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(385, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 13)
        Me.Label8.TabIndex = 294
        Me.Label8.Text = "Pasillo:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label9
        '
        Me.Label9.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(664, 4)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 15)
        Me.Label9.TabIndex = 298
        Me.Label9.Text = "Altura:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cbPasillo
        '
        Me.cbPasillo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbPasillo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPasillo.FormattingEnabled = True
        Me.cbPasillo.Location = New System.Drawing.Point(439, 1)
        Me.cbPasillo.Name = "cbPasillo"
        Me.cbPasillo.Size = New System.Drawing.Size(75, 21)
        Me.cbPasillo.TabIndex = 1
        '
        'cbHilera
        '
        Me.cbHilera.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbHilera.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbHilera.FormattingEnabled = True
        Me.cbHilera.Location = New System.Drawing.Point(583, 1)
        Me.cbHilera.Name = "cbHilera"
        Me.cbHilera.Size = New System.Drawing.Size(75, 21)
        Me.cbHilera.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(520, 4)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(57, 15)
        Me.Label10.TabIndex = 296
        Me.Label10.Text = "Hilera:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chArticulo
        '
        Me.chArticulo.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.chArticulo.AutoSize = True
        Me.chArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chArticulo.Location = New System.Drawing.Point(3, 30)
        Me.chArticulo.Name = "chArticulo"
        Me.chArticulo.Size = New System.Drawing.Size(69, 17)
        Me.chArticulo.TabIndex = 9
        Me.chArticulo.Text = "Artículo"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 194)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1344, 95)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Filtro"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel2)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(0, 289)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1344, 416)
        Me.GroupBox3.TabIndex = 5
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Detalle Inventario"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Tabla)
        Me.Panel2.Controls.Add(Me.pResumen)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(3, 17)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1338, 396)
        Me.Panel2.TabIndex = 0
        '
        'pResumen
        '
        Me.pResumen.Controls.Add(Me.lbTotal)
        Me.pResumen.Controls.Add(Me.Label12)
        Me.pResumen.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pResumen.Location = New System.Drawing.Point(0, 360)
        Me.pResumen.Name = "pResumen"
        Me.pResumen.Size = New System.Drawing.Size(1338, 36)
        Me.pResumen.TabIndex = 172
        '
        'lbTotal
        '
        Me.lbTotal.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbTotal.BackColor = System.Drawing.Color.LightYellow
        Me.lbTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotal.Location = New System.Drawing.Point(140, 7)
        Me.lbTotal.Margin = New System.Windows.Forms.Padding(0)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(101, 24)
        Me.lbTotal.TabIndex = 114
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(15, 13)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(122, 13)
        Me.Label12.TabIndex = 112
        Me.Label12.Text = "Total Valoración:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnEliminarPtesConfirmar)
        Me.Panel3.Controls.Add(Me.btnEliminarRegistro)
        Me.Panel3.Controls.Add(Me.pProgreso)
        Me.Panel3.Controls.Add(Me.btnAñadirRegistro)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1338, 32)
        Me.Panel3.TabIndex = 171
        '
        'btnEliminarPtesConfirmar
        '
        Me.btnEliminarPtesConfirmar.BackColor = System.Drawing.Color.White
        Me.btnEliminarPtesConfirmar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarPtesConfirmar.Image = CType(resources.GetObject("btnEliminarPtesConfirmar.Image"), System.Drawing.Image)
        Me.btnEliminarPtesConfirmar.Location = New System.Drawing.Point(70, 0)
        Me.btnEliminarPtesConfirmar.Name = "btnEliminarPtesConfirmar"
        Me.btnEliminarPtesConfirmar.Size = New System.Drawing.Size(31, 27)
        Me.btnEliminarPtesConfirmar.TabIndex = 173
        Me.ToolTip1.SetToolTip(Me.btnEliminarPtesConfirmar, "Eliminar Artículo/Ubicación Pendientes de Confirmar")
        Me.btnEliminarPtesConfirmar.UseVisualStyleBackColor = False
        '
        'btnEliminarRegistro
        '
        Me.btnEliminarRegistro.BackColor = System.Drawing.Color.White
        Me.btnEliminarRegistro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminarRegistro.Image = CType(resources.GetObject("btnEliminarRegistro.Image"), System.Drawing.Image)
        Me.btnEliminarRegistro.Location = New System.Drawing.Point(35, 0)
        Me.btnEliminarRegistro.Name = "btnEliminarRegistro"
        Me.btnEliminarRegistro.Size = New System.Drawing.Size(31, 27)
        Me.btnEliminarRegistro.TabIndex = 172
        Me.ToolTip1.SetToolTip(Me.btnEliminarRegistro, "Eliminar Artículo/Ubicación Seleccionados")
        Me.btnEliminarRegistro.UseVisualStyleBackColor = False
        '
        'pProgreso
        '
        Me.pProgreso.Controls.Add(Me.Label11)
        Me.pProgreso.Controls.Add(Me.BarraProgreso)
        Me.pProgreso.Location = New System.Drawing.Point(187, 0)
        Me.pProgreso.Name = "pProgreso"
        Me.pProgreso.Size = New System.Drawing.Size(790, 26)
        Me.pProgreso.TabIndex = 171
        Me.pProgreso.Visible = False
        '
        'Label11
        '
        Me.Label11.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(145, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(121, 13)
        Me.Label11.TabIndex = 300
        Me.Label11.Text = "Generando Tabla..."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'BarraProgreso
        '
        Me.BarraProgreso.Location = New System.Drawing.Point(269, 3)
        Me.BarraProgreso.Name = "BarraProgreso"
        Me.BarraProgreso.Size = New System.Drawing.Size(487, 22)
        Me.BarraProgreso.TabIndex = 0
        '
        'btnAñadirRegistro
        '
        Me.btnAñadirRegistro.BackColor = System.Drawing.Color.White
        Me.btnAñadirRegistro.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadirRegistro.Image = CType(resources.GetObject("btnAñadirRegistro.Image"), System.Drawing.Image)
        Me.btnAñadirRegistro.Location = New System.Drawing.Point(0, 0)
        Me.btnAñadirRegistro.Name = "btnAñadirRegistro"
        Me.btnAñadirRegistro.Size = New System.Drawing.Size(31, 27)
        Me.btnAñadirRegistro.TabIndex = 170
        Me.ToolTip1.SetToolTip(Me.btnAñadirRegistro, "Añadir Artículo/Ubicación")
        Me.btnAñadirRegistro.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 10000
        '
        'Timer2
        '
        Me.Timer2.Interval = 1500
        '
        'bw
        '
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Ubicacion"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Ubicación"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "NArticulo"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 250
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Articulo"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 84
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Talla"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 69
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Color"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Stock Apertura"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 80
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "CantidadApertura"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn6.HeaderText = "Movim. Post. Apertura"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "CantidadMovimientos"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cantidad Recuento"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "CantidadRecuento"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn8.HeaderText = "Stock Actual"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 80
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "CantidadActual"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn9.HeaderText = "Stock Actual"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 80
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "Confirmado"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn10.HeaderText = "Confirmado"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Visible = False
        Me.DataGridViewTextBoxColumn10.Width = 80
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn11.HeaderText = "Stock Actual"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.Width = 75
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn12.HeaderText = "Precio"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.Visible = False
        Me.DataGridViewTextBoxColumn12.Width = 85
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn13.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.Visible = False
        Me.DataGridViewTextBoxColumn13.Width = 85
        '
        'DataGridViewTextBoxColumn14
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn14.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn14.HeaderText = "P. Coste"
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        Me.DataGridViewTextBoxColumn14.ReadOnly = True
        Me.DataGridViewTextBoxColumn14.Visible = False
        Me.DataGridViewTextBoxColumn14.Width = 85
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn15.HeaderText = "Importe"
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.ReadOnly = True
        Me.DataGridViewTextBoxColumn15.Visible = False
        Me.DataGridViewTextBoxColumn15.Width = 85
        '
        'cUbicacion
        '
        Me.cUbicacion.HeaderText = "Ubicación"
        Me.cUbicacion.Name = "cUbicacion"
        Me.cUbicacion.ReadOnly = True
        Me.cUbicacion.Width = 70
        '
        'cNArticulo
        '
        Me.cNArticulo.HeaderText = "Cód."
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.ReadOnly = True
        Me.cNArticulo.Width = 50
        '
        'cReferencia
        '
        Me.cReferencia.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.Width = 93
        '
        'cArticulo
        '
        Me.cArticulo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.ReadOnly = True
        Me.cArticulo.Width = 75
        '
        'cTalla
        '
        Me.cTalla.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.Width = 59
        '
        'cColor
        '
        Me.cColor.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        Me.cColor.Width = 63
        '
        'cNLote
        '
        Me.cNLote.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.cNLote.HeaderText = "Nº Lote"
        Me.cNLote.Name = "cNLote"
        Me.cNLote.ReadOnly = True
        Me.cNLote.Width = 74
        '
        'cMedida
        '
        Me.cMedida.HeaderText = "Medida"
        Me.cMedida.Name = "cMedida"
        Me.cMedida.ReadOnly = True
        Me.cMedida.Width = 50
        '
        'cStockApertura
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockApertura.DefaultCellStyle = DataGridViewCellStyle11
        Me.cStockApertura.HeaderText = "Stock Apertura"
        Me.cStockApertura.Name = "cStockApertura"
        Me.cStockApertura.ReadOnly = True
        Me.cStockApertura.Width = 75
        '
        'cCantidad
        '
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle12
        Me.cCantidad.HeaderText = "Cantidad Recuento"
        Me.cCantidad.Name = "cCantidad"
        Me.cCantidad.Width = 75
        '
        'cCantidadPreparacion
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadPreparacion.DefaultCellStyle = DataGridViewCellStyle13
        Me.cCantidadPreparacion.HeaderText = "Cant. Preparac."
        Me.cCantidadPreparacion.Name = "cCantidadPreparacion"
        Me.cCantidadPreparacion.Width = 75
        '
        'cMovimientos
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cMovimientos.DefaultCellStyle = DataGridViewCellStyle14
        Me.cMovimientos.HeaderText = "Movimientos (Post. Últ. Confirm.)"
        Me.cMovimientos.Name = "cMovimientos"
        Me.cMovimientos.ReadOnly = True
        Me.cMovimientos.Width = 85
        '
        'cVerMovimientos
        '
        Me.cVerMovimientos.HeaderText = ""
        Me.cVerMovimientos.Name = "cVerMovimientos"
        Me.cVerMovimientos.Width = 80
        '
        'cStockActual
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cStockActual.DefaultCellStyle = DataGridViewCellStyle15
        Me.cStockActual.HeaderText = "Stock Actual"
        Me.cStockActual.Name = "cStockActual"
        Me.cStockActual.ReadOnly = True
        Me.cStockActual.Width = 75
        '
        'cConfirmado
        '
        Me.cConfirmado.HeaderText = "Confirmar Recuento"
        Me.cConfirmado.Name = "cConfirmado"
        Me.cConfirmado.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cConfirmado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        Me.cConfirmado.Width = 77
        '
        'cPrecio
        '
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecio.DefaultCellStyle = DataGridViewCellStyle16
        Me.cPrecio.HeaderText = "P. Coste"
        Me.cPrecio.Name = "cPrecio"
        Me.cPrecio.ReadOnly = True
        Me.cPrecio.Visible = False
        Me.cPrecio.Width = 85
        '
        'cImporte
        '
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporte.DefaultCellStyle = DataGridViewCellStyle17
        Me.cImporte.HeaderText = "Importe"
        Me.cImporte.Name = "cImporte"
        Me.cImporte.ReadOnly = True
        Me.cImporte.Visible = False
        Me.cImporte.Width = 85
        '
        'frmInventario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1344, 705)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmInventario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Inventario"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.PanelFamilia.ResumeLayout(False)
        Me.pArticulo.ResumeLayout(False)
        Me.pArticulo.PerformLayout()
        Me.pUbicacion.ResumeLayout(False)
        Me.pUbicacion.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.pResumen.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.pProgreso.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnBuscar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Tabla As System.Windows.Forms.DataGridView
    Friend WithEvents lbCodigo As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lbFechaApertura As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents chUbicacion As System.Windows.Forms.CheckBox
    Friend WithEvents cbAlmacen As System.Windows.Forms.ComboBox
    Friend WithEvents pUbicacion As System.Windows.Forms.Panel
    Friend WithEvents cbAltura As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbPasillo As System.Windows.Forms.ComboBox
    Friend WithEvents cbHilera As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnAñadirRegistro As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents lbFechaCierre As System.Windows.Forms.Label
    Friend WithEvents lbEstado As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnFinalizarInventario As System.Windows.Forms.Button
    Friend WithEvents btnCancelarInventario As System.Windows.Forms.Button
    Friend WithEvents chArticulo As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents txtArticulo As System.Windows.Forms.TextBox
    Friend WithEvents pArticulo As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtReferencia As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents btnBuscarArticulo As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents pProgreso As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents BarraProgreso As System.Windows.Forms.ProgressBar
    Friend WithEvents btnCerrarInventario As System.Windows.Forms.Button
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents pResumen As System.Windows.Forms.Panel
    Friend WithEvents lbTotal As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents bw As System.ComponentModel.BackgroundWorker
    Friend WithEvents btnEliminarRegistro As System.Windows.Forms.Button
    Friend WithEvents btnEliminarPtesConfirmar As System.Windows.Forms.Button
    Friend WithEvents PanelFamilia As System.Windows.Forms.Panel
    Friend WithEvents lbRefFamilia As System.Windows.Forms.Label
    Friend WithEvents lbFamilia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarFamila As System.Windows.Forms.Button
    Friend WithEvents ckFamilia As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn15 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUbicacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNLote As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStockApertura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadPreparacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMovimientos As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cVerMovimientos As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents cStockActual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cConfirmado As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cPrecio As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporte As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
