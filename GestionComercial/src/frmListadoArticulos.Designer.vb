<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmListadoArticulos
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmListadoArticulos))
        Me.Impresora = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PanelCliente = New System.Windows.Forms.Panel
        Me.btnBuscarCliente = New System.Windows.Forms.Button
        Me.txtNCliente = New System.Windows.Forms.TextBox
        Me.lbCliente = New System.Windows.Forms.Label
        Me.ckCliente = New System.Windows.Forms.CheckBox
        Me.pValorado = New System.Windows.Forms.Panel
        Me.ckAgrupar = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cbTarifa = New System.Windows.Forms.ComboBox
        Me.rbValoradoVenta = New System.Windows.Forms.RadioButton
        Me.rbValoradoCoste = New System.Windows.Forms.RadioButton
        Me.rbNoValorado = New System.Windows.Forms.RadioButton
        Me.PanelFamilia = New System.Windows.Forms.Panel
        Me.ckSubfamilia = New System.Windows.Forms.CheckBox
        Me.lbRefFamilia = New System.Windows.Forms.Label
        Me.lbFamilia = New System.Windows.Forms.Label
        Me.btnBuscarFamilia = New System.Windows.Forms.Button
        Me.PanelSubfamilia = New System.Windows.Forms.Panel
        Me.lbRefSubfamilia = New System.Windows.Forms.Label
        Me.lbSubfamilia = New System.Windows.Forms.Label
        Me.btnBuscarSubfamilia = New System.Windows.Forms.Button
        Me.ckTemporada = New System.Windows.Forms.CheckBox
        Me.ckCalidad = New System.Windows.Forms.CheckBox
        Me.ckMarca = New System.Windows.Forms.CheckBox
        Me.btnFiltrar = New System.Windows.Forms.Button
        Me.ckFamilia = New System.Windows.Forms.CheckBox
        Me.ckCategoria = New System.Windows.Forms.CheckBox
        Me.PanelCategoria = New System.Windows.Forms.Panel
        Me.lbRefCategoria = New System.Windows.Forms.Label
        Me.lbCategoria = New System.Windows.Forms.Label
        Me.btnBuscarCategoria = New System.Windows.Forms.Button
        Me.PanelArticulo = New System.Windows.Forms.Panel
        Me.btnBuscarArticulo = New System.Windows.Forms.Button
        Me.txtRefArticulo = New System.Windows.Forms.TextBox
        Me.lbNomArticulo = New System.Windows.Forms.Label
        Me.ckArticulo = New System.Windows.Forms.CheckBox
        Me.PanelFecha = New System.Windows.Forms.Panel
        Me.dtDesde = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtHasta = New System.Windows.Forms.DateTimePicker
        Me.ckFechaCreacion = New System.Windows.Forms.CheckBox
        Me.PanelMarca = New System.Windows.Forms.Panel
        Me.lbRefMarca = New System.Windows.Forms.Label
        Me.btnBuscarMarca = New System.Windows.Forms.Button
        Me.lbMarca = New System.Windows.Forms.Label
        Me.PanelCalidad = New System.Windows.Forms.Panel
        Me.lbRefCalidad = New System.Windows.Forms.Label
        Me.btnBuscarCalidad = New System.Windows.Forms.Button
        Me.lbCalidad = New System.Windows.Forms.Label
        Me.PanelTemporada = New System.Windows.Forms.Panel
        Me.lbRefTemporada = New System.Windows.Forms.Label
        Me.btnBuscarTemporada = New System.Windows.Forms.Button
        Me.lbTemporada = New System.Windows.Forms.Label
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.Panel1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.PanelCliente.SuspendLayout()
        Me.pValorado.SuspendLayout()
        Me.PanelFamilia.SuspendLayout()
        Me.PanelSubfamilia.SuspendLayout()
        Me.PanelCategoria.SuspendLayout()
        Me.PanelArticulo.SuspendLayout()
        Me.PanelFecha.SuspendLayout()
        Me.PanelMarca.SuspendLayout()
        Me.PanelCalidad.SuspendLayout()
        Me.PanelTemporada.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Impresora
        '
        Me.Impresora.ActiveViewIndex = -1
        Me.Impresora.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Impresora.DisplayGroupTree = False
        Me.Impresora.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Impresora.Location = New System.Drawing.Point(0, 325)
        Me.Impresora.Name = "Impresora"
        Me.Impresora.SelectionFormula = ""
        Me.Impresora.Size = New System.Drawing.Size(886, 295)
        Me.Impresora.TabIndex = 2
        Me.Impresora.ViewTimeSelectionFormula = ""
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 36)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(5)
        Me.Panel1.Size = New System.Drawing.Size(886, 289)
        Me.Panel1.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PanelCliente)
        Me.GroupBox1.Controls.Add(Me.ckCliente)
        Me.GroupBox1.Controls.Add(Me.pValorado)
        Me.GroupBox1.Controls.Add(Me.rbValoradoVenta)
        Me.GroupBox1.Controls.Add(Me.rbValoradoCoste)
        Me.GroupBox1.Controls.Add(Me.rbNoValorado)
        Me.GroupBox1.Controls.Add(Me.PanelFamilia)
        Me.GroupBox1.Controls.Add(Me.ckTemporada)
        Me.GroupBox1.Controls.Add(Me.ckCalidad)
        Me.GroupBox1.Controls.Add(Me.ckMarca)
        Me.GroupBox1.Controls.Add(Me.btnFiltrar)
        Me.GroupBox1.Controls.Add(Me.ckFamilia)
        Me.GroupBox1.Controls.Add(Me.ckCategoria)
        Me.GroupBox1.Controls.Add(Me.PanelCategoria)
        Me.GroupBox1.Controls.Add(Me.PanelArticulo)
        Me.GroupBox1.Controls.Add(Me.ckArticulo)
        Me.GroupBox1.Controls.Add(Me.PanelFecha)
        Me.GroupBox1.Controls.Add(Me.ckFechaCreacion)
        Me.GroupBox1.Controls.Add(Me.PanelMarca)
        Me.GroupBox1.Controls.Add(Me.PanelCalidad)
        Me.GroupBox1.Controls.Add(Me.PanelTemporada)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(876, 279)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Filtro"
        '
        'PanelCliente
        '
        Me.PanelCliente.Controls.Add(Me.btnBuscarCliente)
        Me.PanelCliente.Controls.Add(Me.txtNCliente)
        Me.PanelCliente.Controls.Add(Me.lbCliente)
        Me.PanelCliente.Location = New System.Drawing.Point(121, 193)
        Me.PanelCliente.Name = "PanelCliente"
        Me.PanelCliente.Size = New System.Drawing.Size(626, 26)
        Me.PanelCliente.TabIndex = 321
        Me.PanelCliente.Visible = False
        '
        'btnBuscarCliente
        '
        Me.btnBuscarCliente.Image = CType(resources.GetObject("btnBuscarCliente.Image"), System.Drawing.Image)
        Me.btnBuscarCliente.Location = New System.Drawing.Point(117, 2)
        Me.btnBuscarCliente.Name = "btnBuscarCliente"
        Me.btnBuscarCliente.Size = New System.Drawing.Size(27, 24)
        Me.btnBuscarCliente.TabIndex = 134
        Me.btnBuscarCliente.TabStop = False
        '
        'txtNCliente
        '
        Me.txtNCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNCliente.Location = New System.Drawing.Point(3, 4)
        Me.txtNCliente.MaxLength = 50
        Me.txtNCliente.Name = "txtNCliente"
        Me.txtNCliente.Size = New System.Drawing.Size(108, 21)
        Me.txtNCliente.TabIndex = 0
        '
        'lbCliente
        '
        Me.lbCliente.BackColor = System.Drawing.SystemColors.Info
        Me.lbCliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCliente.Location = New System.Drawing.Point(150, 4)
        Me.lbCliente.Name = "lbCliente"
        Me.lbCliente.Size = New System.Drawing.Size(434, 21)
        Me.lbCliente.TabIndex = 135
        Me.lbCliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ckCliente
        '
        Me.ckCliente.AutoSize = True
        Me.ckCliente.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCliente.Location = New System.Drawing.Point(7, 200)
        Me.ckCliente.Name = "ckCliente"
        Me.ckCliente.Size = New System.Drawing.Size(66, 17)
        Me.ckCliente.TabIndex = 6
        Me.ckCliente.Text = "Cliente"
        '
        'pValorado
        '
        Me.pValorado.Controls.Add(Me.ckAgrupar)
        Me.pValorado.Controls.Add(Me.Label1)
        Me.pValorado.Controls.Add(Me.cbTarifa)
        Me.pValorado.Location = New System.Drawing.Point(517, 228)
        Me.pValorado.Name = "pValorado"
        Me.pValorado.Size = New System.Drawing.Size(230, 48)
        Me.pValorado.TabIndex = 319
        Me.pValorado.Visible = False
        '
        'ckAgrupar
        '
        Me.ckAgrupar.AutoSize = True
        Me.ckAgrupar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckAgrupar.Location = New System.Drawing.Point(59, 31)
        Me.ckAgrupar.Name = "ckAgrupar"
        Me.ckAgrupar.Size = New System.Drawing.Size(149, 17)
        Me.ckAgrupar.TabIndex = 319
        Me.ckAgrupar.Text = "Agrupar Talla y Color"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 318
        Me.Label1.Text = "Tarifa:"
        '
        'cbTarifa
        '
        Me.cbTarifa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTarifa.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbTarifa.FormattingEnabled = True
        Me.cbTarifa.Location = New System.Drawing.Point(59, 4)
        Me.cbTarifa.Name = "cbTarifa"
        Me.cbTarifa.Size = New System.Drawing.Size(163, 21)
        Me.cbTarifa.TabIndex = 10
        '
        'rbValoradoVenta
        '
        Me.rbValoradoVenta.AutoSize = True
        Me.rbValoradoVenta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbValoradoVenta.Location = New System.Drawing.Point(383, 258)
        Me.rbValoradoVenta.Name = "rbValoradoVenta"
        Me.rbValoradoVenta.Size = New System.Drawing.Size(128, 17)
        Me.rbValoradoVenta.TabIndex = 9
        Me.rbValoradoVenta.Text = "Valorado P. Venta"
        Me.rbValoradoVenta.UseVisualStyleBackColor = True
        '
        'rbValoradoCoste
        '
        Me.rbValoradoCoste.AutoSize = True
        Me.rbValoradoCoste.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbValoradoCoste.Location = New System.Drawing.Point(238, 258)
        Me.rbValoradoCoste.Name = "rbValoradoCoste"
        Me.rbValoradoCoste.Size = New System.Drawing.Size(128, 17)
        Me.rbValoradoCoste.TabIndex = 8
        Me.rbValoradoCoste.Text = "Valorado P. Coste"
        Me.rbValoradoCoste.UseVisualStyleBackColor = True
        '
        'rbNoValorado
        '
        Me.rbNoValorado.AutoSize = True
        Me.rbNoValorado.Checked = True
        Me.rbNoValorado.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNoValorado.Location = New System.Drawing.Point(120, 258)
        Me.rbNoValorado.Name = "rbNoValorado"
        Me.rbNoValorado.Size = New System.Drawing.Size(95, 17)
        Me.rbNoValorado.TabIndex = 7
        Me.rbNoValorado.TabStop = True
        Me.rbNoValorado.Text = "No Valorado"
        Me.rbNoValorado.UseVisualStyleBackColor = True
        '
        'PanelFamilia
        '
        Me.PanelFamilia.Controls.Add(Me.ckSubfamilia)
        Me.PanelFamilia.Controls.Add(Me.lbRefFamilia)
        Me.PanelFamilia.Controls.Add(Me.lbFamilia)
        Me.PanelFamilia.Controls.Add(Me.btnBuscarFamilia)
        Me.PanelFamilia.Controls.Add(Me.PanelSubfamilia)
        Me.PanelFamilia.Location = New System.Drawing.Point(76, 41)
        Me.PanelFamilia.Name = "PanelFamilia"
        Me.PanelFamilia.Size = New System.Drawing.Size(671, 48)
        Me.PanelFamilia.TabIndex = 313
        Me.PanelFamilia.Visible = False
        '
        'ckSubfamilia
        '
        Me.ckSubfamilia.AutoSize = True
        Me.ckSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckSubfamilia.Location = New System.Drawing.Point(3, 28)
        Me.ckSubfamilia.Name = "ckSubfamilia"
        Me.ckSubfamilia.Size = New System.Drawing.Size(86, 17)
        Me.ckSubfamilia.TabIndex = 292
        Me.ckSubfamilia.Text = "Subfamilia"
        '
        'lbRefFamilia
        '
        Me.lbRefFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefFamilia.Location = New System.Drawing.Point(45, 0)
        Me.lbRefFamilia.Name = "lbRefFamilia"
        Me.lbRefFamilia.Size = New System.Drawing.Size(102, 21)
        Me.lbRefFamilia.TabIndex = 274
        Me.lbRefFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFamilia
        '
        Me.lbFamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbFamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFamilia.Location = New System.Drawing.Point(153, 0)
        Me.lbFamilia.Name = "lbFamilia"
        Me.lbFamilia.Size = New System.Drawing.Size(476, 21)
        Me.lbFamilia.TabIndex = 273
        Me.lbFamilia.Text = "<NINGUNA>"
        Me.lbFamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarFamilia
        '
        Me.btnBuscarFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFamilia.Image = CType(resources.GetObject("btnBuscarFamilia.Image"), System.Drawing.Image)
        Me.btnBuscarFamilia.Location = New System.Drawing.Point(636, 0)
        Me.btnBuscarFamilia.Name = "btnBuscarFamilia"
        Me.btnBuscarFamilia.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarFamilia.TabIndex = 265
        Me.btnBuscarFamilia.TabStop = False
        '
        'PanelSubfamilia
        '
        Me.PanelSubfamilia.Controls.Add(Me.lbRefSubfamilia)
        Me.PanelSubfamilia.Controls.Add(Me.lbSubfamilia)
        Me.PanelSubfamilia.Controls.Add(Me.btnBuscarSubfamilia)
        Me.PanelSubfamilia.Location = New System.Drawing.Point(92, 24)
        Me.PanelSubfamilia.Name = "PanelSubfamilia"
        Me.PanelSubfamilia.Size = New System.Drawing.Size(579, 23)
        Me.PanelSubfamilia.TabIndex = 300
        Me.PanelSubfamilia.Visible = False
        '
        'lbRefSubfamilia
        '
        Me.lbRefSubfamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefSubfamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefSubfamilia.Location = New System.Drawing.Point(3, 1)
        Me.lbRefSubfamilia.Name = "lbRefSubfamilia"
        Me.lbRefSubfamilia.Size = New System.Drawing.Size(115, 21)
        Me.lbRefSubfamilia.TabIndex = 295
        Me.lbRefSubfamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbSubfamilia
        '
        Me.lbSubfamilia.BackColor = System.Drawing.SystemColors.Info
        Me.lbSubfamilia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSubfamilia.Location = New System.Drawing.Point(124, 1)
        Me.lbSubfamilia.Name = "lbSubfamilia"
        Me.lbSubfamilia.Size = New System.Drawing.Size(413, 21)
        Me.lbSubfamilia.TabIndex = 294
        Me.lbSubfamilia.Text = "<NINGUNA>"
        Me.lbSubfamilia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarSubfamilia
        '
        Me.btnBuscarSubfamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarSubfamilia.Image = CType(resources.GetObject("btnBuscarSubfamilia.Image"), System.Drawing.Image)
        Me.btnBuscarSubfamilia.Location = New System.Drawing.Point(544, 1)
        Me.btnBuscarSubfamilia.Name = "btnBuscarSubfamilia"
        Me.btnBuscarSubfamilia.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarSubfamilia.TabIndex = 293
        Me.btnBuscarSubfamilia.TabStop = False
        '
        'ckTemporada
        '
        Me.ckTemporada.AutoSize = True
        Me.ckTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckTemporada.Location = New System.Drawing.Point(7, 145)
        Me.ckTemporada.Name = "ckTemporada"
        Me.ckTemporada.Size = New System.Drawing.Size(91, 17)
        Me.ckTemporada.TabIndex = 4
        Me.ckTemporada.Text = "Temporada"
        '
        'ckCalidad
        '
        Me.ckCalidad.AutoSize = True
        Me.ckCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCalidad.Location = New System.Drawing.Point(7, 120)
        Me.ckCalidad.Name = "ckCalidad"
        Me.ckCalidad.Size = New System.Drawing.Size(69, 17)
        Me.ckCalidad.TabIndex = 3
        Me.ckCalidad.Text = "Calidad"
        '
        'ckMarca
        '
        Me.ckMarca.AutoSize = True
        Me.ckMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMarca.Location = New System.Drawing.Point(7, 94)
        Me.ckMarca.Name = "ckMarca"
        Me.ckMarca.Size = New System.Drawing.Size(60, 17)
        Me.ckMarca.TabIndex = 2
        Me.ckMarca.Text = "Marca"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFiltrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(747, 236)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(123, 38)
        Me.btnFiltrar.TabIndex = 11
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Generar Lista"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'ckFamilia
        '
        Me.ckFamilia.AutoSize = True
        Me.ckFamilia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFamilia.Location = New System.Drawing.Point(7, 45)
        Me.ckFamilia.Name = "ckFamilia"
        Me.ckFamilia.Size = New System.Drawing.Size(66, 17)
        Me.ckFamilia.TabIndex = 1
        Me.ckFamilia.Text = "Familia"
        '
        'ckCategoria
        '
        Me.ckCategoria.AutoSize = True
        Me.ckCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCategoria.Location = New System.Drawing.Point(7, 20)
        Me.ckCategoria.Name = "ckCategoria"
        Me.ckCategoria.Size = New System.Drawing.Size(82, 17)
        Me.ckCategoria.TabIndex = 0
        Me.ckCategoria.Text = "Categoría"
        '
        'PanelCategoria
        '
        Me.PanelCategoria.Controls.Add(Me.lbRefCategoria)
        Me.PanelCategoria.Controls.Add(Me.lbCategoria)
        Me.PanelCategoria.Controls.Add(Me.btnBuscarCategoria)
        Me.PanelCategoria.Location = New System.Drawing.Point(121, 16)
        Me.PanelCategoria.Name = "PanelCategoria"
        Me.PanelCategoria.Size = New System.Drawing.Size(626, 23)
        Me.PanelCategoria.TabIndex = 284
        Me.PanelCategoria.Visible = False
        '
        'lbRefCategoria
        '
        Me.lbRefCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefCategoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefCategoria.Location = New System.Drawing.Point(0, 0)
        Me.lbRefCategoria.Name = "lbRefCategoria"
        Me.lbRefCategoria.Size = New System.Drawing.Size(102, 21)
        Me.lbRefCategoria.TabIndex = 283
        Me.lbRefCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbCategoria
        '
        Me.lbCategoria.BackColor = System.Drawing.SystemColors.Info
        Me.lbCategoria.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCategoria.Location = New System.Drawing.Point(108, 0)
        Me.lbCategoria.Name = "lbCategoria"
        Me.lbCategoria.Size = New System.Drawing.Size(476, 21)
        Me.lbCategoria.TabIndex = 282
        Me.lbCategoria.Text = "<NINGUNA>"
        Me.lbCategoria.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCategoria
        '
        Me.btnBuscarCategoria.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCategoria.Image = CType(resources.GetObject("btnBuscarCategoria.Image"), System.Drawing.Image)
        Me.btnBuscarCategoria.Location = New System.Drawing.Point(591, 0)
        Me.btnBuscarCategoria.Name = "btnBuscarCategoria"
        Me.btnBuscarCategoria.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCategoria.TabIndex = 264
        Me.btnBuscarCategoria.TabStop = False
        '
        'PanelArticulo
        '
        Me.PanelArticulo.Controls.Add(Me.btnBuscarArticulo)
        Me.PanelArticulo.Controls.Add(Me.txtRefArticulo)
        Me.PanelArticulo.Controls.Add(Me.lbNomArticulo)
        Me.PanelArticulo.Location = New System.Drawing.Point(121, 168)
        Me.PanelArticulo.Name = "PanelArticulo"
        Me.PanelArticulo.Size = New System.Drawing.Size(626, 26)
        Me.PanelArticulo.TabIndex = 6
        Me.PanelArticulo.Visible = False
        '
        'btnBuscarArticulo
        '
        Me.btnBuscarArticulo.Image = CType(resources.GetObject("btnBuscarArticulo.Image"), System.Drawing.Image)
        Me.btnBuscarArticulo.Location = New System.Drawing.Point(117, 2)
        Me.btnBuscarArticulo.Name = "btnBuscarArticulo"
        Me.btnBuscarArticulo.Size = New System.Drawing.Size(27, 24)
        Me.btnBuscarArticulo.TabIndex = 134
        Me.btnBuscarArticulo.TabStop = False
        '
        'txtRefArticulo
        '
        Me.txtRefArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefArticulo.Location = New System.Drawing.Point(3, 4)
        Me.txtRefArticulo.MaxLength = 50
        Me.txtRefArticulo.Name = "txtRefArticulo"
        Me.txtRefArticulo.Size = New System.Drawing.Size(108, 21)
        Me.txtRefArticulo.TabIndex = 0
        '
        'lbNomArticulo
        '
        Me.lbNomArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbNomArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNomArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNomArticulo.Location = New System.Drawing.Point(150, 4)
        Me.lbNomArticulo.Name = "lbNomArticulo"
        Me.lbNomArticulo.Size = New System.Drawing.Size(434, 21)
        Me.lbNomArticulo.TabIndex = 135
        Me.lbNomArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ckArticulo
        '
        Me.ckArticulo.AutoSize = True
        Me.ckArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckArticulo.Location = New System.Drawing.Point(7, 174)
        Me.ckArticulo.Name = "ckArticulo"
        Me.ckArticulo.Size = New System.Drawing.Size(69, 17)
        Me.ckArticulo.TabIndex = 5
        Me.ckArticulo.Text = "Artículo"
        '
        'PanelFecha
        '
        Me.PanelFecha.Controls.Add(Me.dtDesde)
        Me.PanelFecha.Controls.Add(Me.Label2)
        Me.PanelFecha.Controls.Add(Me.Label4)
        Me.PanelFecha.Controls.Add(Me.dtHasta)
        Me.PanelFecha.Location = New System.Drawing.Point(120, 226)
        Me.PanelFecha.Name = "PanelFecha"
        Me.PanelFecha.Size = New System.Drawing.Size(318, 26)
        Me.PanelFecha.TabIndex = 8
        Me.PanelFecha.Visible = False
        '
        'dtDesde
        '
        Me.dtDesde.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtDesde.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtDesde.Location = New System.Drawing.Point(57, 4)
        Me.dtDesde.Name = "dtDesde"
        Me.dtDesde.Size = New System.Drawing.Size(95, 21)
        Me.dtDesde.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(50, 15)
        Me.Label2.TabIndex = 165
        Me.Label2.Text = "Desde:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(156, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 15)
        Me.Label4.TabIndex = 167
        Me.Label4.Text = "Hasta:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtHasta
        '
        Me.dtHasta.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtHasta.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtHasta.Location = New System.Drawing.Point(210, 4)
        Me.dtHasta.Name = "dtHasta"
        Me.dtHasta.Size = New System.Drawing.Size(95, 21)
        Me.dtHasta.TabIndex = 1
        '
        'ckFechaCreacion
        '
        Me.ckFechaCreacion.AutoSize = True
        Me.ckFechaCreacion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFechaCreacion.Location = New System.Drawing.Point(7, 233)
        Me.ckFechaCreacion.Name = "ckFechaCreacion"
        Me.ckFechaCreacion.Size = New System.Drawing.Size(114, 17)
        Me.ckFechaCreacion.TabIndex = 7
        Me.ckFechaCreacion.Text = "Fecha Creación"
        '
        'PanelMarca
        '
        Me.PanelMarca.Controls.Add(Me.lbRefMarca)
        Me.PanelMarca.Controls.Add(Me.btnBuscarMarca)
        Me.PanelMarca.Controls.Add(Me.lbMarca)
        Me.PanelMarca.Location = New System.Drawing.Point(121, 91)
        Me.PanelMarca.Name = "PanelMarca"
        Me.PanelMarca.Size = New System.Drawing.Size(626, 23)
        Me.PanelMarca.TabIndex = 286
        Me.PanelMarca.Visible = False
        '
        'lbRefMarca
        '
        Me.lbRefMarca.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefMarca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefMarca.Location = New System.Drawing.Point(0, 0)
        Me.lbRefMarca.Name = "lbRefMarca"
        Me.lbRefMarca.Size = New System.Drawing.Size(102, 21)
        Me.lbRefMarca.TabIndex = 276
        Me.lbRefMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarMarca
        '
        Me.btnBuscarMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarMarca.Image = CType(resources.GetObject("btnBuscarMarca.Image"), System.Drawing.Image)
        Me.btnBuscarMarca.Location = New System.Drawing.Point(591, 0)
        Me.btnBuscarMarca.Name = "btnBuscarMarca"
        Me.btnBuscarMarca.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarMarca.TabIndex = 266
        Me.btnBuscarMarca.TabStop = False
        '
        'lbMarca
        '
        Me.lbMarca.BackColor = System.Drawing.SystemColors.Info
        Me.lbMarca.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMarca.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMarca.Location = New System.Drawing.Point(108, 0)
        Me.lbMarca.Name = "lbMarca"
        Me.lbMarca.Size = New System.Drawing.Size(476, 21)
        Me.lbMarca.TabIndex = 275
        Me.lbMarca.Text = "<NINGUNA>"
        Me.lbMarca.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelCalidad
        '
        Me.PanelCalidad.Controls.Add(Me.lbRefCalidad)
        Me.PanelCalidad.Controls.Add(Me.btnBuscarCalidad)
        Me.PanelCalidad.Controls.Add(Me.lbCalidad)
        Me.PanelCalidad.Location = New System.Drawing.Point(121, 117)
        Me.PanelCalidad.Name = "PanelCalidad"
        Me.PanelCalidad.Size = New System.Drawing.Size(626, 23)
        Me.PanelCalidad.TabIndex = 288
        Me.PanelCalidad.Visible = False
        '
        'lbRefCalidad
        '
        Me.lbRefCalidad.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefCalidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefCalidad.Location = New System.Drawing.Point(0, 0)
        Me.lbRefCalidad.Name = "lbRefCalidad"
        Me.lbRefCalidad.Size = New System.Drawing.Size(102, 21)
        Me.lbRefCalidad.TabIndex = 278
        Me.lbRefCalidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCalidad
        '
        Me.btnBuscarCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCalidad.Image = CType(resources.GetObject("btnBuscarCalidad.Image"), System.Drawing.Image)
        Me.btnBuscarCalidad.Location = New System.Drawing.Point(591, 0)
        Me.btnBuscarCalidad.Name = "btnBuscarCalidad"
        Me.btnBuscarCalidad.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarCalidad.TabIndex = 267
        Me.btnBuscarCalidad.TabStop = False
        '
        'lbCalidad
        '
        Me.lbCalidad.BackColor = System.Drawing.SystemColors.Info
        Me.lbCalidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCalidad.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCalidad.Location = New System.Drawing.Point(108, 0)
        Me.lbCalidad.Name = "lbCalidad"
        Me.lbCalidad.Size = New System.Drawing.Size(476, 21)
        Me.lbCalidad.TabIndex = 277
        Me.lbCalidad.Text = "<NINGUNA>"
        Me.lbCalidad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTemporada
        '
        Me.PanelTemporada.Controls.Add(Me.lbRefTemporada)
        Me.PanelTemporada.Controls.Add(Me.btnBuscarTemporada)
        Me.PanelTemporada.Controls.Add(Me.lbTemporada)
        Me.PanelTemporada.Location = New System.Drawing.Point(121, 143)
        Me.PanelTemporada.Name = "PanelTemporada"
        Me.PanelTemporada.Size = New System.Drawing.Size(626, 23)
        Me.PanelTemporada.TabIndex = 289
        Me.PanelTemporada.Visible = False
        '
        'lbRefTemporada
        '
        Me.lbRefTemporada.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefTemporada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefTemporada.Location = New System.Drawing.Point(0, 0)
        Me.lbRefTemporada.Name = "lbRefTemporada"
        Me.lbRefTemporada.Size = New System.Drawing.Size(102, 21)
        Me.lbRefTemporada.TabIndex = 280
        Me.lbRefTemporada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarTemporada
        '
        Me.btnBuscarTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarTemporada.Image = CType(resources.GetObject("btnBuscarTemporada.Image"), System.Drawing.Image)
        Me.btnBuscarTemporada.Location = New System.Drawing.Point(591, 0)
        Me.btnBuscarTemporada.Name = "btnBuscarTemporada"
        Me.btnBuscarTemporada.Size = New System.Drawing.Size(27, 21)
        Me.btnBuscarTemporada.TabIndex = 268
        Me.btnBuscarTemporada.TabStop = False
        '
        'lbTemporada
        '
        Me.lbTemporada.BackColor = System.Drawing.SystemColors.Info
        Me.lbTemporada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTemporada.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTemporada.Location = New System.Drawing.Point(108, 0)
        Me.lbTemporada.Name = "lbTemporada"
        Me.lbTemporada.Size = New System.Drawing.Size(476, 21)
        Me.lbTemporada.TabIndex = 279
        Me.lbTemporada.Text = "<NINGUNA>"
        Me.lbTemporada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(886, 36)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCerrar
        '
        Me.btnCerrar.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(49, 33)
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnCerrar.ToolTipText = "Cerrar la ventana (ESC)"
        '
        'frmListadoArticulos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(886, 620)
        Me.ControlBox = False
        Me.Controls.Add(Me.Impresora)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.KeyPreview = True
        Me.Name = "frmListadoArticulos"
        Me.ShowInTaskbar = False
        Me.Text = "Listado de Artículos"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.PanelCliente.ResumeLayout(False)
        Me.PanelCliente.PerformLayout()
        Me.pValorado.ResumeLayout(False)
        Me.pValorado.PerformLayout()
        Me.PanelFamilia.ResumeLayout(False)
        Me.PanelFamilia.PerformLayout()
        Me.PanelSubfamilia.ResumeLayout(False)
        Me.PanelCategoria.ResumeLayout(False)
        Me.PanelArticulo.ResumeLayout(False)
        Me.PanelArticulo.PerformLayout()
        Me.PanelFecha.ResumeLayout(False)
        Me.PanelMarca.ResumeLayout(False)
        Me.PanelCalidad.ResumeLayout(False)
        Me.PanelTemporada.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Impresora As CrystalDecisions.Windows.Forms.CrystalReportViewer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents PanelFecha As System.Windows.Forms.Panel
    Friend WithEvents ckFechaCreacion As System.Windows.Forms.CheckBox
    Friend WithEvents dtHasta As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtDesde As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PanelArticulo As System.Windows.Forms.Panel
    Friend WithEvents btnBuscarArticulo As System.Windows.Forms.Button
    Friend WithEvents txtRefArticulo As System.Windows.Forms.TextBox
    Friend WithEvents lbNomArticulo As System.Windows.Forms.Label
    Friend WithEvents ckArticulo As System.Windows.Forms.CheckBox
    Friend WithEvents ckCategoria As System.Windows.Forms.CheckBox
    Friend WithEvents PanelCategoria As System.Windows.Forms.Panel
    Friend WithEvents lbRefCategoria As System.Windows.Forms.Label
    Friend WithEvents lbCategoria As System.Windows.Forms.Label
    Friend WithEvents btnBuscarCategoria As System.Windows.Forms.Button
    Friend WithEvents lbRefTemporada As System.Windows.Forms.Label
    Friend WithEvents lbTemporada As System.Windows.Forms.Label
    Friend WithEvents lbRefCalidad As System.Windows.Forms.Label
    Friend WithEvents lbCalidad As System.Windows.Forms.Label
    Friend WithEvents lbRefMarca As System.Windows.Forms.Label
    Friend WithEvents lbMarca As System.Windows.Forms.Label
    Friend WithEvents btnBuscarTemporada As System.Windows.Forms.Button
    Friend WithEvents btnBuscarCalidad As System.Windows.Forms.Button
    Friend WithEvents btnBuscarMarca As System.Windows.Forms.Button
    Friend WithEvents ckMarca As System.Windows.Forms.CheckBox
    Friend WithEvents ckFamilia As System.Windows.Forms.CheckBox
    Friend WithEvents PanelTemporada As System.Windows.Forms.Panel
    Friend WithEvents PanelCalidad As System.Windows.Forms.Panel
    Friend WithEvents PanelMarca As System.Windows.Forms.Panel
    Friend WithEvents ckTemporada As System.Windows.Forms.CheckBox
    Friend WithEvents ckCalidad As System.Windows.Forms.CheckBox
    Friend WithEvents PanelFamilia As System.Windows.Forms.Panel
    Friend WithEvents ckSubfamilia As System.Windows.Forms.CheckBox
    Friend WithEvents lbRefFamilia As System.Windows.Forms.Label
    Friend WithEvents lbFamilia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarFamilia As System.Windows.Forms.Button
    Friend WithEvents PanelSubfamilia As System.Windows.Forms.Panel
    Friend WithEvents lbRefSubfamilia As System.Windows.Forms.Label
    Friend WithEvents lbSubfamilia As System.Windows.Forms.Label
    Friend WithEvents btnBuscarSubfamilia As System.Windows.Forms.Button
    Friend WithEvents rbNoValorado As System.Windows.Forms.RadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cbTarifa As System.Windows.Forms.ComboBox
    Friend WithEvents rbValoradoVenta As System.Windows.Forms.RadioButton
    Friend WithEvents rbValoradoCoste As System.Windows.Forms.RadioButton
    Friend WithEvents pValorado As System.Windows.Forms.Panel
    Friend WithEvents ckAgrupar As System.Windows.Forms.CheckBox
    Friend WithEvents PanelCliente As System.Windows.Forms.Panel
    Friend WithEvents btnBuscarCliente As System.Windows.Forms.Button
    Friend WithEvents txtNCliente As System.Windows.Forms.TextBox
    Friend WithEvents lbCliente As System.Windows.Forms.Label
    Friend WithEvents ckCliente As System.Windows.Forms.CheckBox
End Class
