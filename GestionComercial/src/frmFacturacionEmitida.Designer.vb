<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFacturacionEmitida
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFacturacionEmitida))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton()
        Me.frFiltro = New System.Windows.Forms.GroupBox()
        Me.cbTipoRetencion = New System.Windows.Forms.ComboBox()
        Me.ckTipoRetencion = New System.Windows.Forms.CheckBox()
        Me.cbTipoIva = New System.Windows.Forms.ComboBox()
        Me.ckTipoIva = New System.Windows.Forms.CheckBox()
        Me.chTipoCliente = New System.Windows.Forms.CheckBox()
        Me.pTipoCliente = New System.Windows.Forms.Panel()
        Me.lbNtipoCliente = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lbTipoCliente = New System.Windows.Forms.Label()
        Me.btnFiltrar = New System.Windows.Forms.Button()
        Me.chSubagente = New System.Windows.Forms.CheckBox()
        Me.btnSubagente = New System.Windows.Forms.Button()
        Me.txtSubagente = New System.Windows.Forms.TextBox()
        Me.chCobradas = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rbPendiente = New System.Windows.Forms.RadioButton()
        Me.rbCobrado = New System.Windows.Forms.RadioButton()
        Me.chRepresentante = New System.Windows.Forms.CheckBox()
        Me.btnBuscarRepresentante = New System.Windows.Forms.Button()
        Me.txtRepresentante = New System.Windows.Forms.TextBox()
        Me.btnBuscarCliente = New System.Windows.Forms.Button()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.chCodigo = New System.Windows.Forms.CheckBox()
        Me.txtCliente = New System.Windows.Forms.TextBox()
        Me.chCliente = New System.Windows.Forms.CheckBox()
        Me.chFechaInicio = New System.Windows.Forms.CheckBox()
        Me.dtHasta = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dtDesde = New System.Windows.Forms.DateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbTotalRecargo = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lbTotalRetencion = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbTotalIva = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lbTotalBase = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lbTotalFactura = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbTotalCobFactura = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbTotalPteFactura = New System.Windows.Forms.Label()
        Me.Tabla = New System.Windows.Forms.DataGridView()
        Me.cNFactura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cFecha = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCliente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cRepresentante = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cBaseImp = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTipoIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteIva = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteRecargo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTipoRetencion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cImporteRetencion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCobrado = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPendiente = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PanelPais = New System.Windows.Forms.Panel()
        Me.ckProvincia = New System.Windows.Forms.CheckBox()
        Me.PanelProvincia = New System.Windows.Forms.Panel()
        Me.cbProvincia = New System.Windows.Forms.ComboBox()
        Me.btnBuscarProvincia = New System.Windows.Forms.Button()
        Me.cbPais = New System.Windows.Forms.ComboBox()
        Me.btnBuscarPais = New System.Windows.Forms.Button()
        Me.ckPais = New System.Windows.Forms.CheckBox()
        Me.ToolStrip1.SuspendLayout()
        Me.frFiltro.SuspendLayout()
        Me.pTipoCliente.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPais.SuspendLayout()
        Me.PanelProvincia.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnImprimir})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1011, 25)
        Me.ToolStrip1.TabIndex = 5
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
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.ToolTipText = "Imprimir"
        '
        'frFiltro
        '
        Me.frFiltro.Controls.Add(Me.PanelPais)
        Me.frFiltro.Controls.Add(Me.ckPais)
        Me.frFiltro.Controls.Add(Me.cbTipoRetencion)
        Me.frFiltro.Controls.Add(Me.ckTipoRetencion)
        Me.frFiltro.Controls.Add(Me.cbTipoIva)
        Me.frFiltro.Controls.Add(Me.ckTipoIva)
        Me.frFiltro.Controls.Add(Me.chTipoCliente)
        Me.frFiltro.Controls.Add(Me.pTipoCliente)
        Me.frFiltro.Controls.Add(Me.btnFiltrar)
        Me.frFiltro.Controls.Add(Me.chSubagente)
        Me.frFiltro.Controls.Add(Me.btnSubagente)
        Me.frFiltro.Controls.Add(Me.txtSubagente)
        Me.frFiltro.Controls.Add(Me.chCobradas)
        Me.frFiltro.Controls.Add(Me.Panel2)
        Me.frFiltro.Controls.Add(Me.chRepresentante)
        Me.frFiltro.Controls.Add(Me.btnBuscarRepresentante)
        Me.frFiltro.Controls.Add(Me.txtRepresentante)
        Me.frFiltro.Controls.Add(Me.btnBuscarCliente)
        Me.frFiltro.Controls.Add(Me.txtCodigo)
        Me.frFiltro.Controls.Add(Me.chCodigo)
        Me.frFiltro.Controls.Add(Me.txtCliente)
        Me.frFiltro.Controls.Add(Me.chCliente)
        Me.frFiltro.Controls.Add(Me.chFechaInicio)
        Me.frFiltro.Controls.Add(Me.dtHasta)
        Me.frFiltro.Controls.Add(Me.Label4)
        Me.frFiltro.Controls.Add(Me.dtDesde)
        Me.frFiltro.Controls.Add(Me.Label2)
        Me.frFiltro.Dock = System.Windows.Forms.DockStyle.Top
        Me.frFiltro.Location = New System.Drawing.Point(0, 25)
        Me.frFiltro.Name = "frFiltro"
        Me.frFiltro.Size = New System.Drawing.Size(1011, 257)
        Me.frFiltro.TabIndex = 23
        Me.frFiltro.TabStop = False
        Me.frFiltro.Text = "Filtro"
        '
        'cbTipoRetencion
        '
        Me.cbTipoRetencion.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoRetencion.FormattingEnabled = True
        Me.cbTipoRetencion.Location = New System.Drawing.Point(594, 221)
        Me.cbTipoRetencion.Name = "cbTipoRetencion"
        Me.cbTipoRetencion.Size = New System.Drawing.Size(187, 21)
        Me.cbTipoRetencion.TabIndex = 304
        Me.cbTipoRetencion.Visible = False
        '
        'ckTipoRetencion
        '
        Me.ckTipoRetencion.AutoSize = True
        Me.ckTipoRetencion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckTipoRetencion.Location = New System.Drawing.Point(458, 223)
        Me.ckTipoRetencion.Name = "ckTipoRetencion"
        Me.ckTipoRetencion.Size = New System.Drawing.Size(110, 17)
        Me.ckTipoRetencion.TabIndex = 303
        Me.ckTipoRetencion.Text = "Tipo Retención"
        '
        'cbTipoIva
        '
        Me.cbTipoIva.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTipoIva.FormattingEnabled = True
        Me.cbTipoIva.Location = New System.Drawing.Point(149, 221)
        Me.cbTipoIva.Name = "cbTipoIva"
        Me.cbTipoIva.Size = New System.Drawing.Size(240, 21)
        Me.cbTipoIva.TabIndex = 302
        Me.cbTipoIva.Visible = False
        '
        'ckTipoIva
        '
        Me.ckTipoIva.AutoSize = True
        Me.ckTipoIva.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckTipoIva.Location = New System.Drawing.Point(17, 223)
        Me.ckTipoIva.Name = "ckTipoIva"
        Me.ckTipoIva.Size = New System.Drawing.Size(73, 17)
        Me.ckTipoIva.TabIndex = 301
        Me.ckTipoIva.Text = "Tipo Iva"
        '
        'chTipoCliente
        '
        Me.chTipoCliente.AutoSize = True
        Me.chTipoCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chTipoCliente.Location = New System.Drawing.Point(17, 48)
        Me.chTipoCliente.Name = "chTipoCliente"
        Me.chTipoCliente.Size = New System.Drawing.Size(112, 17)
        Me.chTipoCliente.TabIndex = 299
        Me.chTipoCliente.Text = "Tipo de Cliente"
        '
        'pTipoCliente
        '
        Me.pTipoCliente.Controls.Add(Me.lbNtipoCliente)
        Me.pTipoCliente.Controls.Add(Me.Button1)
        Me.pTipoCliente.Controls.Add(Me.lbTipoCliente)
        Me.pTipoCliente.Location = New System.Drawing.Point(149, 45)
        Me.pTipoCliente.Name = "pTipoCliente"
        Me.pTipoCliente.Size = New System.Drawing.Size(758, 23)
        Me.pTipoCliente.TabIndex = 300
        Me.pTipoCliente.Visible = False
        '
        'lbNtipoCliente
        '
        Me.lbNtipoCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbNtipoCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNtipoCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNtipoCliente.Location = New System.Drawing.Point(0, 0)
        Me.lbNtipoCliente.Name = "lbNtipoCliente"
        Me.lbNtipoCliente.Size = New System.Drawing.Size(119, 21)
        Me.lbNtipoCliente.TabIndex = 280
        Me.lbNtipoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(716, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(31, 21)
        Me.Button1.TabIndex = 268
        Me.Button1.TabStop = False
        '
        'lbTipoCliente
        '
        Me.lbTipoCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbTipoCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTipoCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTipoCliente.Location = New System.Drawing.Point(126, 0)
        Me.lbTipoCliente.Name = "lbTipoCliente"
        Me.lbTipoCliente.Size = New System.Drawing.Size(583, 21)
        Me.lbTipoCliente.TabIndex = 279
        Me.lbTipoCliente.Text = "<NINGUNA>"
        Me.lbTipoCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnFiltrar
        '
        Me.btnFiltrar.BackColor = System.Drawing.Color.White
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(811, 218)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(87, 25)
        Me.btnFiltrar.TabIndex = 152
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFiltrar.UseVisualStyleBackColor = False
        '
        'chSubagente
        '
        Me.chSubagente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chSubagente.Location = New System.Drawing.Point(17, 176)
        Me.chSubagente.Name = "chSubagente"
        Me.chSubagente.Size = New System.Drawing.Size(129, 18)
        Me.chSubagente.TabIndex = 176
        Me.chSubagente.Text = "Subagente"
        '
        'btnSubagente
        '
        Me.btnSubagente.BackColor = System.Drawing.Color.White
        Me.btnSubagente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSubagente.Image = CType(resources.GetObject("btnSubagente.Image"), System.Drawing.Image)
        Me.btnSubagente.Location = New System.Drawing.Point(867, 173)
        Me.btnSubagente.Name = "btnSubagente"
        Me.btnSubagente.Size = New System.Drawing.Size(31, 21)
        Me.btnSubagente.TabIndex = 175
        Me.btnSubagente.UseVisualStyleBackColor = False
        Me.btnSubagente.Visible = False
        '
        'txtSubagente
        '
        Me.txtSubagente.Location = New System.Drawing.Point(149, 173)
        Me.txtSubagente.MaxLength = 150
        Me.txtSubagente.Name = "txtSubagente"
        Me.txtSubagente.Size = New System.Drawing.Size(710, 21)
        Me.txtSubagente.TabIndex = 174
        Me.txtSubagente.Visible = False
        '
        'chCobradas
        '
        Me.chCobradas.AutoSize = True
        Me.chCobradas.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCobradas.Location = New System.Drawing.Point(17, 127)
        Me.chCobradas.Name = "chCobradas"
        Me.chCobradas.Size = New System.Drawing.Size(74, 17)
        Me.chCobradas.TabIndex = 173
        Me.chCobradas.Text = "Facturas"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.rbPendiente)
        Me.Panel2.Controls.Add(Me.rbCobrado)
        Me.Panel2.Location = New System.Drawing.Point(150, 122)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(577, 25)
        Me.Panel2.TabIndex = 172
        Me.Panel2.Visible = False
        '
        'rbPendiente
        '
        Me.rbPendiente.AutoSize = True
        Me.rbPendiente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPendiente.Location = New System.Drawing.Point(262, 5)
        Me.rbPendiente.Name = "rbPendiente"
        Me.rbPendiente.Size = New System.Drawing.Size(111, 17)
        Me.rbPendiente.TabIndex = 1
        Me.rbPendiente.Text = "Ver Pendientes"
        Me.rbPendiente.UseVisualStyleBackColor = True
        '
        'rbCobrado
        '
        Me.rbCobrado.AutoSize = True
        Me.rbCobrado.Checked = True
        Me.rbCobrado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCobrado.Location = New System.Drawing.Point(9, 5)
        Me.rbCobrado.Name = "rbCobrado"
        Me.rbCobrado.Size = New System.Drawing.Size(192, 17)
        Me.rbCobrado.TabIndex = 0
        Me.rbCobrado.TabStop = True
        Me.rbCobrado.Text = "Ver Cobradas/Parte Cobrada"
        Me.rbCobrado.UseVisualStyleBackColor = True
        '
        'chRepresentante
        '
        Me.chRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chRepresentante.Location = New System.Drawing.Point(17, 151)
        Me.chRepresentante.Name = "chRepresentante"
        Me.chRepresentante.Size = New System.Drawing.Size(129, 18)
        Me.chRepresentante.TabIndex = 171
        Me.chRepresentante.Text = "Representante"
        '
        'btnBuscarRepresentante
        '
        Me.btnBuscarRepresentante.BackColor = System.Drawing.Color.White
        Me.btnBuscarRepresentante.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarRepresentante.Image = CType(resources.GetObject("btnBuscarRepresentante.Image"), System.Drawing.Image)
        Me.btnBuscarRepresentante.Location = New System.Drawing.Point(867, 147)
        Me.btnBuscarRepresentante.Name = "btnBuscarRepresentante"
        Me.btnBuscarRepresentante.Size = New System.Drawing.Size(31, 21)
        Me.btnBuscarRepresentante.TabIndex = 170
        Me.btnBuscarRepresentante.UseVisualStyleBackColor = False
        Me.btnBuscarRepresentante.Visible = False
        '
        'txtRepresentante
        '
        Me.txtRepresentante.Location = New System.Drawing.Point(149, 148)
        Me.txtRepresentante.MaxLength = 150
        Me.txtRepresentante.Name = "txtRepresentante"
        Me.txtRepresentante.Size = New System.Drawing.Size(710, 21)
        Me.txtRepresentante.TabIndex = 169
        Me.txtRepresentante.Visible = False
        '
        'btnBuscarCliente
        '
        Me.btnBuscarCliente.BackColor = System.Drawing.Color.White
        Me.btnBuscarCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCliente.Image = CType(resources.GetObject("btnBuscarCliente.Image"), System.Drawing.Image)
        Me.btnBuscarCliente.Location = New System.Drawing.Point(867, 20)
        Me.btnBuscarCliente.Name = "btnBuscarCliente"
        Me.btnBuscarCliente.Size = New System.Drawing.Size(31, 21)
        Me.btnBuscarCliente.TabIndex = 157
        Me.btnBuscarCliente.UseVisualStyleBackColor = False
        Me.btnBuscarCliente.Visible = False
        '
        'txtCodigo
        '
        Me.txtCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCodigo.Location = New System.Drawing.Point(149, 99)
        Me.txtCodigo.MaxLength = 150
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(108, 21)
        Me.txtCodigo.TabIndex = 160
        Me.txtCodigo.Visible = False
        '
        'chCodigo
        '
        Me.chCodigo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCodigo.Location = New System.Drawing.Point(17, 103)
        Me.chCodigo.Name = "chCodigo"
        Me.chCodigo.Size = New System.Drawing.Size(105, 15)
        Me.chCodigo.TabIndex = 159
        Me.chCodigo.Text = "Nº Factura"
        '
        'txtCliente
        '
        Me.txtCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCliente.Location = New System.Drawing.Point(149, 20)
        Me.txtCliente.MaxLength = 150
        Me.txtCliente.Name = "txtCliente"
        Me.txtCliente.Size = New System.Drawing.Size(710, 21)
        Me.txtCliente.TabIndex = 153
        Me.txtCliente.Visible = False
        '
        'chCliente
        '
        Me.chCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chCliente.Location = New System.Drawing.Point(17, 24)
        Me.chCliente.Name = "chCliente"
        Me.chCliente.Size = New System.Drawing.Size(101, 15)
        Me.chCliente.TabIndex = 152
        Me.chCliente.Text = "Cliente"
        '
        'chFechaInicio
        '
        Me.chFechaInicio.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chFechaInicio.Location = New System.Drawing.Point(17, 201)
        Me.chFechaInicio.Name = "chFechaInicio"
        Me.chFechaInicio.Size = New System.Drawing.Size(105, 15)
        Me.chFechaInicio.TabIndex = 151
        Me.chFechaInicio.Text = "Fecha"
        '
        'dtHasta
        '
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(394, 197)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(110, 21)
        Me.dtHasta.TabIndex = 150
        Me.dtHasta.Visible = False
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(331, 200)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 15)
        Me.Label4.TabIndex = 149
        Me.Label4.Text = "Hasta:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label4.Visible = False
        '
        'dtDesde
        '
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(216, 197)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(110, 21)
        Me.dtDesde.TabIndex = 148
        Me.dtDesde.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(146, 201)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 15)
        Me.Label2.TabIndex = 147
        Me.Label2.Text = "Desde:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label2.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbTotalRecargo)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.lbTotalRetencion)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.lbTotalIva)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.lbTotalBase)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.lbTotalFactura)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.lbTotalCobFactura)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.lbTotalPteFactura)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(0, 608)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1011, 48)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Totales"
        '
        'lbTotalRecargo
        '
        Me.lbTotalRecargo.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalRecargo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalRecargo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalRecargo.Location = New System.Drawing.Point(350, 18)
        Me.lbTotalRecargo.Name = "lbTotalRecargo"
        Me.lbTotalRecargo.Size = New System.Drawing.Size(80, 21)
        Me.lbTotalRecargo.TabIndex = 165
        Me.lbTotalRecargo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(437, 21)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(49, 13)
        Me.Label10.TabIndex = 168
        Me.Label10.Text = "Reten.:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalRetencion
        '
        Me.lbTotalRetencion.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalRetencion.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalRetencion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalRetencion.Location = New System.Drawing.Point(489, 18)
        Me.lbTotalRetencion.Name = "lbTotalRetencion"
        Me.lbTotalRetencion.Size = New System.Drawing.Size(80, 21)
        Me.lbTotalRetencion.TabIndex = 167
        Me.lbTotalRetencion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(310, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(37, 13)
        Me.Label7.TabIndex = 166
        Me.Label7.Text = "Rec.:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(174, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 13)
        Me.Label8.TabIndex = 164
        Me.Label8.Text = "IVA:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalIva
        '
        Me.lbTotalIva.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalIva.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalIva.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalIva.Location = New System.Drawing.Point(210, 18)
        Me.lbTotalIva.Name = "lbTotalIva"
        Me.lbTotalIva.Size = New System.Drawing.Size(90, 21)
        Me.lbTotalIva.TabIndex = 163
        Me.lbTotalIva.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 162
        Me.Label5.Text = "Base Imp.:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalBase
        '
        Me.lbTotalBase.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalBase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalBase.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalBase.Location = New System.Drawing.Point(77, 18)
        Me.lbTotalBase.Name = "lbTotalBase"
        Me.lbTotalBase.Size = New System.Drawing.Size(90, 21)
        Me.lbTotalBase.TabIndex = 161
        Me.lbTotalBase.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(576, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(40, 13)
        Me.Label6.TabIndex = 160
        Me.Label6.Text = "Total:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalFactura
        '
        Me.lbTotalFactura.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalFactura.Location = New System.Drawing.Point(619, 18)
        Me.lbTotalFactura.Name = "lbTotalFactura"
        Me.lbTotalFactura.Size = New System.Drawing.Size(90, 21)
        Me.lbTotalFactura.TabIndex = 159
        Me.lbTotalFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(716, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 158
        Me.Label3.Text = "Cobrado:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalCobFactura
        '
        Me.lbTotalCobFactura.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalCobFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalCobFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalCobFactura.Location = New System.Drawing.Point(780, 18)
        Me.lbTotalCobFactura.Name = "lbTotalCobFactura"
        Me.lbTotalCobFactura.Size = New System.Drawing.Size(90, 21)
        Me.lbTotalCobFactura.TabIndex = 157
        Me.lbTotalCobFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(878, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 156
        Me.Label1.Text = "Pend.:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTotalPteFactura
        '
        Me.lbTotalPteFactura.BackColor = System.Drawing.SystemColors.Info
        Me.lbTotalPteFactura.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTotalPteFactura.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTotalPteFactura.Location = New System.Drawing.Point(925, 18)
        Me.lbTotalPteFactura.Name = "lbTotalPteFactura"
        Me.lbTotalPteFactura.Size = New System.Drawing.Size(80, 21)
        Me.lbTotalPteFactura.TabIndex = 155
        Me.lbTotalPteFactura.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Tabla
        '
        Me.Tabla.AllowUserToAddRows = False
        Me.Tabla.AllowUserToDeleteRows = False
        Me.Tabla.AllowUserToResizeRows = False
        Me.Tabla.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.Tabla.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.Tabla.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNFactura, Me.cFecha, Me.cNCliente, Me.cCliente, Me.cRepresentante, Me.cBaseImp, Me.cTipoIva, Me.cImporteIva, Me.cImporteRecargo, Me.cTipoRetencion, Me.cImporteRetencion, Me.cTotal, Me.cCobrado, Me.cPendiente})
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Location = New System.Drawing.Point(0, 282)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.Tabla.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabla.Size = New System.Drawing.Size(1011, 326)
        Me.Tabla.TabIndex = 168
        '
        'cNFactura
        '
        Me.cNFactura.FillWeight = 60.0!
        Me.cNFactura.HeaderText = "Nº Factura"
        Me.cNFactura.Name = "cNFactura"
        Me.cNFactura.ReadOnly = True
        Me.cNFactura.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNFactura.Width = 70
        '
        'cFecha
        '
        Me.cFecha.HeaderText = "Fecha"
        Me.cFecha.Name = "cFecha"
        Me.cFecha.ReadOnly = True
        Me.cFecha.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cFecha.Width = 85
        '
        'cNCliente
        '
        Me.cNCliente.HeaderText = "NCliente"
        Me.cNCliente.Name = "cNCliente"
        Me.cNCliente.ReadOnly = True
        Me.cNCliente.Visible = False
        '
        'cCliente
        '
        Me.cCliente.HeaderText = "Cliente"
        Me.cCliente.Name = "cCliente"
        Me.cCliente.ReadOnly = True
        Me.cCliente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cCliente.Width = 200
        '
        'cRepresentante
        '
        Me.cRepresentante.HeaderText = "Representante"
        Me.cRepresentante.Name = "cRepresentante"
        Me.cRepresentante.ReadOnly = True
        Me.cRepresentante.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cRepresentante.Width = 150
        '
        'cBaseImp
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cBaseImp.DefaultCellStyle = DataGridViewCellStyle1
        Me.cBaseImp.HeaderText = "Base Imp."
        Me.cBaseImp.Name = "cBaseImp"
        Me.cBaseImp.ReadOnly = True
        Me.cBaseImp.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cBaseImp.Width = 85
        '
        'cTipoIva
        '
        Me.cTipoIva.HeaderText = "Tipo Iva"
        Me.cTipoIva.Name = "cTipoIva"
        Me.cTipoIva.ReadOnly = True
        Me.cTipoIva.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cImporteIva
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporteIva.DefaultCellStyle = DataGridViewCellStyle2
        Me.cImporteIva.HeaderText = "Imp. Iva"
        Me.cImporteIva.Name = "cImporteIva"
        Me.cImporteIva.ReadOnly = True
        Me.cImporteIva.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cImporteIva.Width = 85
        '
        'cImporteRecargo
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporteRecargo.DefaultCellStyle = DataGridViewCellStyle3
        Me.cImporteRecargo.HeaderText = "Imp. Rec. Eq."
        Me.cImporteRecargo.Name = "cImporteRecargo"
        Me.cImporteRecargo.ReadOnly = True
        Me.cImporteRecargo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cTipoRetencion
        '
        Me.cTipoRetencion.HeaderText = "Tipo Retención"
        Me.cTipoRetencion.Name = "cTipoRetencion"
        Me.cTipoRetencion.ReadOnly = True
        Me.cTipoRetencion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cImporteRetencion
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cImporteRetencion.DefaultCellStyle = DataGridViewCellStyle4
        Me.cImporteRetencion.HeaderText = "Imp. Reten."
        Me.cImporteRetencion.Name = "cImporteRetencion"
        Me.cImporteRetencion.ReadOnly = True
        Me.cImporteRetencion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cImporteRetencion.Width = 80
        '
        'cTotal
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTotal.DefaultCellStyle = DataGridViewCellStyle5
        Me.cTotal.HeaderText = "Total"
        Me.cTotal.Name = "cTotal"
        Me.cTotal.ReadOnly = True
        Me.cTotal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cTotal.Width = 85
        '
        'cCobrado
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCobrado.DefaultCellStyle = DataGridViewCellStyle6
        Me.cCobrado.HeaderText = "Cobrado"
        Me.cCobrado.Name = "cCobrado"
        Me.cCobrado.ReadOnly = True
        Me.cCobrado.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cCobrado.Width = 85
        '
        'cPendiente
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPendiente.DefaultCellStyle = DataGridViewCellStyle7
        Me.cPendiente.HeaderText = "Pend."
        Me.cPendiente.Name = "cPendiente"
        Me.cPendiente.ReadOnly = True
        Me.cPendiente.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cPendiente.Width = 85
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "Cód."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "Fecha"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 85
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Cliente"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 200
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.HeaderText = "Representante"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 180
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn5.HeaderText = "Base Imp."
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 85
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "Tipo Iva"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 85
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn7.HeaderText = "Imp. Iva"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 85
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Total"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 85
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Cobrado"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Width = 85
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Pend."
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.Width = 85
        '
        'PanelPais
        '
        Me.PanelPais.Controls.Add(Me.ckProvincia)
        Me.PanelPais.Controls.Add(Me.PanelProvincia)
        Me.PanelPais.Controls.Add(Me.cbPais)
        Me.PanelPais.Controls.Add(Me.btnBuscarPais)
        Me.PanelPais.Location = New System.Drawing.Point(149, 69)
        Me.PanelPais.Name = "PanelPais"
        Me.PanelPais.Size = New System.Drawing.Size(519, 30)
        Me.PanelPais.TabIndex = 326
        Me.PanelPais.Visible = False
        '
        'ckProvincia
        '
        Me.ckProvincia.AutoSize = True
        Me.ckProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckProvincia.Location = New System.Drawing.Point(175, 7)
        Me.ckProvincia.Name = "ckProvincia"
        Me.ckProvincia.Size = New System.Drawing.Size(78, 17)
        Me.ckProvincia.TabIndex = 324
        Me.ckProvincia.Text = "Provincia"
        '
        'PanelProvincia
        '
        Me.PanelProvincia.Controls.Add(Me.cbProvincia)
        Me.PanelProvincia.Controls.Add(Me.btnBuscarProvincia)
        Me.PanelProvincia.Location = New System.Drawing.Point(256, 1)
        Me.PanelProvincia.Name = "PanelProvincia"
        Me.PanelProvincia.Size = New System.Drawing.Size(245, 28)
        Me.PanelProvincia.TabIndex = 325
        Me.PanelProvincia.Visible = False
        '
        'cbProvincia
        '
        Me.cbProvincia.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cbProvincia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbProvincia.Location = New System.Drawing.Point(3, 3)
        Me.cbProvincia.Name = "cbProvincia"
        Me.cbProvincia.Size = New System.Drawing.Size(203, 21)
        Me.cbProvincia.TabIndex = 208
        '
        'btnBuscarProvincia
        '
        Me.btnBuscarProvincia.BackColor = System.Drawing.Color.White
        Me.btnBuscarProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarProvincia.Image = CType(resources.GetObject("btnBuscarProvincia.Image"), System.Drawing.Image)
        Me.btnBuscarProvincia.Location = New System.Drawing.Point(212, 0)
        Me.btnBuscarProvincia.Name = "btnBuscarProvincia"
        Me.btnBuscarProvincia.Size = New System.Drawing.Size(27, 26)
        Me.btnBuscarProvincia.TabIndex = 210
        Me.btnBuscarProvincia.TabStop = False
        Me.btnBuscarProvincia.UseVisualStyleBackColor = False
        '
        'cbPais
        '
        Me.cbPais.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cbPais.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPais.Location = New System.Drawing.Point(2, 4)
        Me.cbPais.Name = "cbPais"
        Me.cbPais.Size = New System.Drawing.Size(125, 21)
        Me.cbPais.TabIndex = 207
        '
        'btnBuscarPais
        '
        Me.btnBuscarPais.BackColor = System.Drawing.Color.White
        Me.btnBuscarPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarPais.Image = CType(resources.GetObject("btnBuscarPais.Image"), System.Drawing.Image)
        Me.btnBuscarPais.Location = New System.Drawing.Point(133, 1)
        Me.btnBuscarPais.Name = "btnBuscarPais"
        Me.btnBuscarPais.Size = New System.Drawing.Size(27, 26)
        Me.btnBuscarPais.TabIndex = 209
        Me.btnBuscarPais.TabStop = False
        Me.btnBuscarPais.UseVisualStyleBackColor = False
        '
        'ckPais
        '
        Me.ckPais.AutoSize = True
        Me.ckPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckPais.Location = New System.Drawing.Point(17, 76)
        Me.ckPais.Name = "ckPais"
        Me.ckPais.Size = New System.Drawing.Size(49, 17)
        Me.ckPais.TabIndex = 325
        Me.ckPais.Text = "Pais"
        '
        'frmFacturacionEmitida
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1011, 656)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tabla)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.frFiltro)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.KeyPreview = True
        Me.Name = "frmFacturacionEmitida"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Listado de Facturación Emitida"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.frFiltro.ResumeLayout(False)
        Me.frFiltro.PerformLayout()
        Me.pTipoCliente.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPais.ResumeLayout(False)
        Me.PanelPais.PerformLayout()
        Me.PanelProvincia.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents frFiltro As System.Windows.Forms.GroupBox
    Friend WithEvents chSubagente As System.Windows.Forms.CheckBox
    Friend WithEvents btnSubagente As System.Windows.Forms.Button
    Friend WithEvents txtSubagente As System.Windows.Forms.TextBox
    Friend WithEvents chCobradas As System.Windows.Forms.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents rbPendiente As System.Windows.Forms.RadioButton
    Friend WithEvents rbCobrado As System.Windows.Forms.RadioButton
    Friend WithEvents chRepresentante As System.Windows.Forms.CheckBox
    Friend WithEvents btnBuscarRepresentante As System.Windows.Forms.Button
    Friend WithEvents txtRepresentante As System.Windows.Forms.TextBox
    Friend WithEvents btnBuscarCliente As System.Windows.Forms.Button
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents chCodigo As System.Windows.Forms.CheckBox
    Friend WithEvents txtCliente As System.Windows.Forms.TextBox
    Friend WithEvents chCliente As System.Windows.Forms.CheckBox
    Friend WithEvents chFechaInicio As System.Windows.Forms.CheckBox
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chTipoCliente As System.Windows.Forms.CheckBox
    Friend WithEvents pTipoCliente As System.Windows.Forms.Panel
    Friend WithEvents lbNtipoCliente As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lbTipoCliente As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbTotalIva As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lbTotalBase As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lbTotalFactura As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbTotalCobFactura As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbTotalPteFactura As System.Windows.Forms.Label
    Friend WithEvents Tabla As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbTipoIva As System.Windows.Forms.ComboBox
    Friend WithEvents ckTipoIva As System.Windows.Forms.CheckBox
    Friend WithEvents cbTipoRetencion As System.Windows.Forms.ComboBox
    Friend WithEvents ckTipoRetencion As System.Windows.Forms.CheckBox
    Friend WithEvents lbTotalRecargo As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lbTotalRetencion As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cNFactura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cFecha As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCliente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cRepresentante As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBaseImp As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteIva As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteRecargo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTipoRetencion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cImporteRetencion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTotal As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCobrado As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPendiente As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelPais As System.Windows.Forms.Panel
    Friend WithEvents ckProvincia As System.Windows.Forms.CheckBox
    Friend WithEvents PanelProvincia As System.Windows.Forms.Panel
    Friend WithEvents cbProvincia As System.Windows.Forms.ComboBox
    Friend WithEvents btnBuscarProvincia As System.Windows.Forms.Button
    Friend WithEvents cbPais As System.Windows.Forms.ComboBox
    Friend WithEvents btnBuscarPais As System.Windows.Forms.Button
    Friend WithEvents ckPais As System.Windows.Forms.CheckBox
End Class
