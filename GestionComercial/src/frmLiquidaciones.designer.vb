<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLiquidaciones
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLiquidaciones))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnNuevo = New System.Windows.Forms.ToolStripButton()
        Me.btnModificar = New System.Windows.Forms.ToolStripButton()
        Me.btnGuardar = New System.Windows.Forms.ToolStripButton()
        Me.btnCancelar = New System.Windows.Forms.ToolStripButton()
        Me.btnEliminar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ListaLiquidaciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DesgloseLiquidaciónToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Tabla = New System.Windows.Forms.DataGridView()
        Me.pTotalLiq = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbTotal = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbTotalCom = New System.Windows.Forms.Label()
        Me.pFiltro = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PanelFecha = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtHasta = New System.Windows.Forms.DateTimePicker()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbFiltroRepresentante = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.pDatosLiquidacion = New System.Windows.Forms.Panel()
        Me.btnSeleccionarTodo1 = New System.Windows.Forms.Button()
        Me.btnDeseleccionarTodo1 = New System.Windows.Forms.Button()
        Me.lbNLiquidacion = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.dtFechaLiq = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cbRepresentante = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.dtDesdeLiq = New System.Windows.Forms.DateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dtHastaLiq = New System.Windows.Forms.DateTimePicker()
        Me.pLiquidaciones = New System.Windows.Forms.Panel()
        Me.lstLiquidaciones = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.tmrBuscar = New System.Windows.Forms.Timer(Me.components)
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cSeleccionar = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cNFactura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNVto = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaCobro = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFechaFactura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTotalCom = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pTotalLiq.SuspendLayout()
        Me.pFiltro.SuspendLayout()
        Me.PanelFecha.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pDatosLiquidacion.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pLiquidaciones.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnNuevo, Me.btnModificar, Me.btnGuardar, Me.btnCancelar, Me.btnEliminar, Me.ToolStripSeparator2, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(953, 25)
        Me.ToolStrip1.TabIndex = 3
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
        'btnModificar
        '
        Me.btnModificar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnModificar.Enabled = False
        Me.btnModificar.Image = CType(resources.GetObject("btnModificar.Image"), System.Drawing.Image)
        Me.btnModificar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnModificar.Name = "btnModificar"
        Me.btnModificar.Size = New System.Drawing.Size(23, 22)
        Me.btnModificar.Tag = ""
        Me.btnModificar.ToolTipText = "Ver (F3)"
        '
        'btnGuardar
        '
        Me.btnGuardar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGuardar.Enabled = False
        Me.btnGuardar.Image = CType(resources.GetObject("btnGuardar.Image"), System.Drawing.Image)
        Me.btnGuardar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGuardar.Name = "btnGuardar"
        Me.btnGuardar.Size = New System.Drawing.Size(23, 22)
        Me.btnGuardar.ToolTipText = "Guardar (F4)"
        '
        'btnCancelar
        '
        Me.btnCancelar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCancelar.Enabled = False
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(23, 22)
        Me.btnCancelar.ToolTipText = "Cancela los cambios realizados y vuelve al estado inicial (ESC)"
        '
        'btnEliminar
        '
        Me.btnEliminar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEliminar.Enabled = False
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(23, 22)
        Me.btnEliminar.ToolTipText = "Eliminar (F5)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListaLiquidaciónToolStripMenuItem, Me.DesgloseLiquidaciónToolStripMenuItem})
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(29, 22)
        Me.btnImprimir.Text = "Imprimir Liquidación Seleccionada"
        Me.btnImprimir.ToolTipText = "Imprimir Listado"
        '
        'ListaLiquidaciónToolStripMenuItem
        '
        Me.ListaLiquidaciónToolStripMenuItem.Name = "ListaLiquidaciónToolStripMenuItem"
        Me.ListaLiquidaciónToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.ListaLiquidaciónToolStripMenuItem.Text = "Lista Liquidación"
        '
        'DesgloseLiquidaciónToolStripMenuItem
        '
        Me.DesgloseLiquidaciónToolStripMenuItem.Name = "DesgloseLiquidaciónToolStripMenuItem"
        Me.DesgloseLiquidaciónToolStripMenuItem.Size = New System.Drawing.Size(183, 22)
        Me.DesgloseLiquidaciónToolStripMenuItem.Text = "Desglose Liquidación"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Tabla)
        Me.GroupBox1.Controls.Add(Me.pTotalLiq)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 319)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(953, 329)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Facturas Liquidación"
        '
        'Tabla
        '
        Me.Tabla.AllowUserToAddRows = False
        Me.Tabla.AllowUserToResizeRows = False
        Me.Tabla.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cSeleccionar, Me.cNFactura, Me.cNVto, Me.cCliente, Me.cFechaCobro, Me.cFechaFactura, Me.cTotal, Me.cTotalCom})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Location = New System.Drawing.Point(3, 16)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.RowHeadersVisible = False
        Me.Tabla.RowTemplate.Height = 19
        Me.Tabla.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabla.Size = New System.Drawing.Size(947, 261)
        Me.Tabla.TabIndex = 1
        '
        'pTotalLiq
        '
        Me.pTotalLiq.Controls.Add(Me.Label6)
        Me.pTotalLiq.Controls.Add(Me.lbTotal)
        Me.pTotalLiq.Controls.Add(Me.Label3)
        Me.pTotalLiq.Controls.Add(Me.lbTotalCom)
        Me.pTotalLiq.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pTotalLiq.Location = New System.Drawing.Point(3, 277)
        Me.pTotalLiq.Name = "pTotalLiq"
        Me.pTotalLiq.Size = New System.Drawing.Size(947, 49)
        Me.pTotalLiq.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(459, 15)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 15)
        Me.Label6.TabIndex = 164
        Me.Label6.Text = "Total Fras.:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotal
        '
        Me.lbTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotal.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotal.Location = New System.Drawing.Point(543, 12)
        Me.lbTotal.Name = "lbTotal"
        Me.lbTotal.Size = New System.Drawing.Size(102, 21)
        Me.lbTotal.TabIndex = 163
        Me.lbTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(651, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 15)
        Me.Label3.TabIndex = 162
        Me.Label3.Text = "Total Com.:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCom
        '
        Me.lbTotalCom.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCom.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalCom.Location = New System.Drawing.Point(738, 12)
        Me.lbTotalCom.Name = "lbTotalCom"
        Me.lbTotalCom.Size = New System.Drawing.Size(102, 21)
        Me.lbTotalCom.TabIndex = 161
        Me.lbTotalCom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pFiltro
        '
        Me.pFiltro.Controls.Add(Me.Label2)
        Me.pFiltro.Controls.Add(Me.PanelFecha)
        Me.pFiltro.Controls.Add(Me.Label1)
        Me.pFiltro.Controls.Add(Me.cbFiltroRepresentante)
        Me.pFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.pFiltro.Location = New System.Drawing.Point(0, 25)
        Me.pFiltro.Name = "pFiltro"
        Me.pFiltro.Size = New System.Drawing.Size(953, 89)
        Me.pFiltro.TabIndex = 5
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(12, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(117, 13)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Filtro Liquidaciones"
        '
        'PanelFecha
        '
        Me.PanelFecha.Controls.Add(Me.Label5)
        Me.PanelFecha.Controls.Add(Me.dtDesde)
        Me.PanelFecha.Controls.Add(Me.Label4)
        Me.PanelFecha.Controls.Add(Me.dtHasta)
        Me.PanelFecha.Location = New System.Drawing.Point(6, 47)
        Me.PanelFecha.Name = "PanelFecha"
        Me.PanelFecha.Size = New System.Drawing.Size(401, 36)
        Me.PanelFecha.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 11)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(149, 13)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Fecha de Liquidación Desde :"
        '
        'dtDesde
        '
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(158, 7)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(95, 21)
        Me.dtDesde.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(255, 11)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 15)
        Me.Label4.TabIndex = 167
        Me.Label4.Text = "Hasta"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtHasta
        '
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(298, 7)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(95, 21)
        Me.dtHasta.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(83, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Representante :"
        '
        'cbFiltroRepresentante
        '
        Me.cbFiltroRepresentante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFiltroRepresentante.FormattingEnabled = True
        Me.cbFiltroRepresentante.Location = New System.Drawing.Point(101, 26)
        Me.cbFiltroRepresentante.Name = "cbFiltroRepresentante"
        Me.cbFiltroRepresentante.Size = New System.Drawing.Size(298, 21)
        Me.cbFiltroRepresentante.TabIndex = 6
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.pDatosLiquidacion)
        Me.GroupBox2.Controls.Add(Me.pLiquidaciones)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 114)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(953, 205)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Liquidaciones"
        '
        'pDatosLiquidacion
        '
        Me.pDatosLiquidacion.Controls.Add(Me.btnSeleccionarTodo1)
        Me.pDatosLiquidacion.Controls.Add(Me.btnDeseleccionarTodo1)
        Me.pDatosLiquidacion.Controls.Add(Me.lbNLiquidacion)
        Me.pDatosLiquidacion.Controls.Add(Me.Label13)
        Me.pDatosLiquidacion.Controls.Add(Me.Label10)
        Me.pDatosLiquidacion.Controls.Add(Me.dtFechaLiq)
        Me.pDatosLiquidacion.Controls.Add(Me.Label9)
        Me.pDatosLiquidacion.Controls.Add(Me.cbRepresentante)
        Me.pDatosLiquidacion.Controls.Add(Me.Panel2)
        Me.pDatosLiquidacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pDatosLiquidacion.Location = New System.Drawing.Point(456, 16)
        Me.pDatosLiquidacion.Name = "pDatosLiquidacion"
        Me.pDatosLiquidacion.Size = New System.Drawing.Size(494, 186)
        Me.pDatosLiquidacion.TabIndex = 1
        '
        'btnSeleccionarTodo1
        '
        Me.btnSeleccionarTodo1.BackColor = System.Drawing.Color.White
        Me.btnSeleccionarTodo1.Image = CType(resources.GetObject("btnSeleccionarTodo1.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodo1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSeleccionarTodo1.Location = New System.Drawing.Point(26, 152)
        Me.btnSeleccionarTodo1.Name = "btnSeleccionarTodo1"
        Me.btnSeleccionarTodo1.Size = New System.Drawing.Size(122, 27)
        Me.btnSeleccionarTodo1.TabIndex = 169
        Me.btnSeleccionarTodo1.TabStop = False
        Me.btnSeleccionarTodo1.Text = "Marcar Todos"
        Me.btnSeleccionarTodo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSeleccionarTodo1.UseVisualStyleBackColor = False
        '
        'btnDeseleccionarTodo1
        '
        Me.btnDeseleccionarTodo1.BackColor = System.Drawing.Color.White
        Me.btnDeseleccionarTodo1.Image = CType(resources.GetObject("btnDeseleccionarTodo1.Image"), System.Drawing.Image)
        Me.btnDeseleccionarTodo1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDeseleccionarTodo1.Location = New System.Drawing.Point(154, 152)
        Me.btnDeseleccionarTodo1.Name = "btnDeseleccionarTodo1"
        Me.btnDeseleccionarTodo1.Size = New System.Drawing.Size(127, 27)
        Me.btnDeseleccionarTodo1.TabIndex = 170
        Me.btnDeseleccionarTodo1.TabStop = False
        Me.btnDeseleccionarTodo1.Text = "Desmarcar Todos"
        Me.btnDeseleccionarTodo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDeseleccionarTodo1.UseVisualStyleBackColor = False
        '
        'lbNLiquidacion
        '
        Me.lbNLiquidacion.BackColor = System.Drawing.Color.LightYellow
        Me.lbNLiquidacion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNLiquidacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNLiquidacion.Location = New System.Drawing.Point(122, 17)
        Me.lbNLiquidacion.Name = "lbNLiquidacion"
        Me.lbNLiquidacion.Size = New System.Drawing.Size(63, 21)
        Me.lbNLiquidacion.TabIndex = 167
        Me.lbNLiquidacion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(6, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(115, 15)
        Me.Label13.TabIndex = 168
        Me.Label13.Text = "Cód. Liquidación:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(137, 121)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(130, 15)
        Me.Label10.TabIndex = 166
        Me.Label10.Text = "Fecha de Liquidación:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtFechaLiq
        '
        Me.dtFechaLiq.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtFechaLiq.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtFechaLiq.Location = New System.Drawing.Point(273, 117)
        Me.dtFechaLiq.Name = "dtFechaLiq"
        Me.dtFechaLiq.Size = New System.Drawing.Size(95, 21)
        Me.dtFechaLiq.TabIndex = 14
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(33, 51)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(80, 13)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Representante:"
        '
        'cbRepresentante
        '
        Me.cbRepresentante.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbRepresentante.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbRepresentante.FormattingEnabled = True
        Me.cbRepresentante.Location = New System.Drawing.Point(122, 48)
        Me.cbRepresentante.Name = "cbRepresentante"
        Me.cbRepresentante.Size = New System.Drawing.Size(294, 21)
        Me.cbRepresentante.TabIndex = 12
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.dtDesdeLiq)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.dtHastaLiq)
        Me.Panel2.Location = New System.Drawing.Point(-1, 75)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(441, 36)
        Me.Panel2.TabIndex = 11
        '
        'dtDesdeLiq
        '
        Me.dtDesdeLiq.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesdeLiq.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesdeLiq.Location = New System.Drawing.Point(123, 6)
        Me.dtDesdeLiq.Name = "dtDesdeLiq"
        Me.dtDesdeLiq.Size = New System.Drawing.Size(95, 21)
        Me.dtDesdeLiq.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(3, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 15)
        Me.Label7.TabIndex = 165
        Me.Label7.Text = "Periodo liq. desde:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(218, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 15)
        Me.Label8.TabIndex = 167
        Me.Label8.Text = "Hasta:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtHastaLiq
        '
        Me.dtHastaLiq.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHastaLiq.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHastaLiq.Location = New System.Drawing.Point(274, 6)
        Me.dtHastaLiq.Name = "dtHastaLiq"
        Me.dtHastaLiq.Size = New System.Drawing.Size(95, 21)
        Me.dtHastaLiq.TabIndex = 1
        '
        'pLiquidaciones
        '
        Me.pLiquidaciones.Controls.Add(Me.lstLiquidaciones)
        Me.pLiquidaciones.Dock = System.Windows.Forms.DockStyle.Left
        Me.pLiquidaciones.Location = New System.Drawing.Point(3, 16)
        Me.pLiquidaciones.Name = "pLiquidaciones"
        Me.pLiquidaciones.Size = New System.Drawing.Size(453, 186)
        Me.pLiquidaciones.TabIndex = 0
        '
        'lstLiquidaciones
        '
        Me.lstLiquidaciones.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4})
        Me.lstLiquidaciones.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstLiquidaciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLiquidaciones.FullRowSelect = True
        Me.lstLiquidaciones.GridLines = True
        Me.lstLiquidaciones.Location = New System.Drawing.Point(0, 0)
        Me.lstLiquidaciones.Name = "lstLiquidaciones"
        Me.lstLiquidaciones.Size = New System.Drawing.Size(453, 186)
        Me.lstLiquidaciones.TabIndex = 0
        Me.lstLiquidaciones.UseCompatibleStateImageBehavior = False
        Me.lstLiquidaciones.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Id."
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Representante"
        Me.ColumnHeader2.Width = 200
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Fecha"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Total Liq."
        Me.ColumnHeader4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader4.Width = 80
        '
        'tmrBuscar
        '
        Me.tmrBuscar.Interval = 600
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Factura"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 120
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Nº Vto."
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 70
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 300
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn4.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 110
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn5.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn6.HeaderText = "Total Com."
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'cSeleccionar
        '
        Me.cSeleccionar.HeaderText = ""
        Me.cSeleccionar.Name = "cSeleccionar"
        Me.cSeleccionar.Width = 35
        '
        'cNFactura
        '
        Me.cNFactura.HeaderText = "Nº Factura"
        Me.cNFactura.Name = "cNFactura"
        Me.cNFactura.ReadOnly = True
        '
        'cNVto
        '
        Me.cNVto.HeaderText = "Nº Vto."
        Me.cNVto.Name = "cNVto"
        Me.cNVto.ReadOnly = True
        Me.cNVto.Width = 70
        '
        'cCliente
        '
        Me.cCliente.HeaderText = "Cliente"
        Me.cCliente.Name = "cCliente"
        Me.cCliente.ReadOnly = True
        Me.cCliente.Width = 300
        '
        'cFechaCobro
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.cFechaCobro.DefaultCellStyle = DataGridViewCellStyle4
        Me.cFechaCobro.HeaderText = "Fecha Cobro"
        Me.cFechaCobro.Name = "cFechaCobro"
        Me.cFechaCobro.ReadOnly = True
        '
        'cFechaFactura
        '
        Me.cFechaFactura.HeaderText = "Fecha Fact."
        Me.cFechaFactura.Name = "cFechaFactura"
        Me.cFechaFactura.ReadOnly = True
        '
        'cTotal
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTotal.DefaultCellStyle = DataGridViewCellStyle5
        Me.cTotal.HeaderText = "Total"
        Me.cTotal.Name = "cTotal"
        Me.cTotal.ReadOnly = True
        '
        'cTotalCom
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTotalCom.DefaultCellStyle = DataGridViewCellStyle6
        Me.cTotalCom.HeaderText = "Total Com."
        Me.cTotalCom.Name = "cTotalCom"
        Me.cTotalCom.ReadOnly = True
        '
        'frmLiquidaciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(953, 648)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.pFiltro)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmLiquidaciones"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Liquidaciones de Comisiones"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pTotalLiq.ResumeLayout(False)
        Me.pFiltro.ResumeLayout(False)
        Me.pFiltro.PerformLayout()
        Me.PanelFecha.ResumeLayout(False)
        Me.PanelFecha.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.pDatosLiquidacion.ResumeLayout(False)
        Me.pDatosLiquidacion.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.pLiquidaciones.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnNuevo As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnModificar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEliminar As System.Windows.Forms.ToolStripButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents pTotalLiq As System.Windows.Forms.Panel
    Friend WithEvents pFiltro As System.Windows.Forms.Panel
    Friend WithEvents cbFiltroRepresentante As System.Windows.Forms.ComboBox
    Friend WithEvents Tabla As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents pDatosLiquidacion As System.Windows.Forms.Panel
    Friend WithEvents pLiquidaciones As System.Windows.Forms.Panel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbTotal As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbTotalCom As System.Windows.Forms.Label
    Friend WithEvents PanelFecha As System.Windows.Forms.Panel
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lstLiquidaciones As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cbRepresentante As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dtDesdeLiq As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dtHastaLiq As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents dtFechaLiq As System.Windows.Forms.DateTimePicker
    Friend WithEvents lbNLiquidacion As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnCancelar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGuardar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSeleccionarTodo1 As System.Windows.Forms.Button
    Friend WithEvents btnDeseleccionarTodo1 As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tmrBuscar As System.Windows.Forms.Timer
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ListaLiquidaciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DesgloseLiquidaciónToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cSeleccionar As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cNFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNVto As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaCobro As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFechaFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTotalCom As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
