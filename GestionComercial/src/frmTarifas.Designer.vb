<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTarifas
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTarifas))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Barra = New System.Windows.Forms.ToolStrip
        Me.btnCerrar = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnAgregar = New System.Windows.Forms.ToolStripButton
        Me.btnRegularizar = New System.Windows.Forms.ToolStripButton
        Me.btnImprimir = New System.Windows.Forms.ToolStripButton
        Me.btnEliminarTarifa = New System.Windows.Forms.ToolStripButton
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtComentarioImpresion = New System.Windows.Forms.TextBox
        Me.PanelFamiliaArticulos = New System.Windows.Forms.Panel
        Me.ckSubfamiliaArticulos = New System.Windows.Forms.CheckBox
        Me.lbRefFamiliaArticulos = New System.Windows.Forms.Label
        Me.lbFamiliaArticulos = New System.Windows.Forms.Label
        Me.btnBuscarFamiliaArticulos = New System.Windows.Forms.Button
        Me.PanelSubfamiliaArticulos = New System.Windows.Forms.Panel
        Me.lbRefSubfamiliaArticulos = New System.Windows.Forms.Label
        Me.lbSubfamiliaArticulos = New System.Windows.Forms.Label
        Me.btnBuscarSubfamiliaArticulos = New System.Windows.Forms.Button
        Me.ckCalidadArticulos = New System.Windows.Forms.CheckBox
        Me.ckMarcaArticulos = New System.Windows.Forms.CheckBox
        Me.ckFamiliaArticulos = New System.Windows.Forms.CheckBox
        Me.PanelMarcaArticulos = New System.Windows.Forms.Panel
        Me.lbRefMarcaArticulos = New System.Windows.Forms.Label
        Me.btnBuscarMarcaArticulos = New System.Windows.Forms.Button
        Me.lbMarcaArticulos = New System.Windows.Forms.Label
        Me.PanelCalidadArticulos = New System.Windows.Forms.Panel
        Me.lbRefcalidadArticulos = New System.Windows.Forms.Label
        Me.btnBuscarCalidadArticulos = New System.Windows.Forms.Button
        Me.lbCalidadArticulos = New System.Windows.Forms.Label
        Me.PanelArticulo = New System.Windows.Forms.Panel
        Me.btnBuscarArticulo = New System.Windows.Forms.Button
        Me.txtRefArticulo = New System.Windows.Forms.TextBox
        Me.lbNomArticulo = New System.Windows.Forms.Label
        Me.ckArticulo = New System.Windows.Forms.CheckBox
        Me.btnFiltrar = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.cbTarifa = New System.Windows.Forms.ComboBox
        Me.TablaTarifas = New System.Windows.Forms.DataGridView
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmsNuevoPrecio = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnAsignarPrecioSel = New System.Windows.Forms.ToolStripMenuItem
        Me.btnIncrementarPrecioSel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.btnAsignarPrecioTodos = New System.Windows.Forms.ToolStripMenuItem
        Me.btnIncrementarPrecioTodos = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioCoste = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioActual = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioNuevo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioOferta = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cPrecioOfertaNuevo = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.cmsNuevoPrecioOferta = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnAsignarPrecioOfertaSel = New System.Windows.Forms.ToolStripMenuItem
        Me.btnIncrementarPrecioOfertaSel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnAsignarPrecioOfertaTodos = New System.Windows.Forms.ToolStripMenuItem
        Me.btnIncrementarPrecioOfertaTodos = New System.Windows.Forms.ToolStripMenuItem
        Me.cOfertaActiva = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.cmsActivarOferta = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.btnActivarOfertaFilasSel = New System.Windows.Forms.ToolStripMenuItem
        Me.btnDesactivarOfertaFilasSel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.btnActivarOfertaFilasTodas = New System.Windows.Forms.ToolStripMenuItem
        Me.btnDesactivarOfertaFilasTodas = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.BarraP = New System.Windows.Forms.ProgressBar
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.ckImprimirDatosEmpresa = New System.Windows.Forms.CheckBox
        Me.Barra.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.PanelFamiliaArticulos.SuspendLayout()
        Me.PanelSubfamiliaArticulos.SuspendLayout()
        Me.PanelMarcaArticulos.SuspendLayout()
        Me.PanelCalidadArticulos.SuspendLayout()
        Me.PanelArticulo.SuspendLayout()
        CType(Me.TablaTarifas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsNuevoPrecio.SuspendLayout()
        Me.cmsNuevoPrecioOferta.SuspendLayout()
        Me.cmsActivarOferta.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Barra
        '
        Me.Barra.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCerrar, Me.ToolStripSeparator1, Me.btnAgregar, Me.btnRegularizar, Me.btnImprimir, Me.btnEliminarTarifa})
        Me.Barra.Location = New System.Drawing.Point(0, 0)
        Me.Barra.Name = "Barra"
        Me.Barra.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.Barra.Size = New System.Drawing.Size(1004, 25)
        Me.Barra.TabIndex = 5
        Me.Barra.Text = "ToolStrip1"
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
        'btnAgregar
        '
        Me.btnAgregar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAgregar.Image = CType(resources.GetObject("btnAgregar.Image"), System.Drawing.Image)
        Me.btnAgregar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAgregar.Name = "btnAgregar"
        Me.btnAgregar.Size = New System.Drawing.Size(23, 22)
        Me.btnAgregar.ToolTipText = "Agregar Articulo"
        '
        'btnRegularizar
        '
        Me.btnRegularizar.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRegularizar.Image = CType(resources.GetObject("btnRegularizar.Image"), System.Drawing.Image)
        Me.btnRegularizar.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRegularizar.Name = "btnRegularizar"
        Me.btnRegularizar.Size = New System.Drawing.Size(23, 22)
        Me.btnRegularizar.ToolTipText = "Guardar Cambios (24)"
        '
        'btnImprimir
        '
        Me.btnImprimir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnImprimir.Image = CType(resources.GetObject("btnImprimir.Image"), System.Drawing.Image)
        Me.btnImprimir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(23, 22)
        Me.btnImprimir.ToolTipText = "Imprimir (F3)"
        '
        'btnEliminarTarifa
        '
        Me.btnEliminarTarifa.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEliminarTarifa.Image = CType(resources.GetObject("btnEliminarTarifa.Image"), System.Drawing.Image)
        Me.btnEliminarTarifa.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEliminarTarifa.Name = "btnEliminarTarifa"
        Me.btnEliminarTarifa.Size = New System.Drawing.Size(23, 22)
        Me.btnEliminarTarifa.ToolTipText = "Eliminar entradas de Tarifa"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ckImprimirDatosEmpresa)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtComentarioImpresion)
        Me.GroupBox3.Controls.Add(Me.PanelFamiliaArticulos)
        Me.GroupBox3.Controls.Add(Me.ckCalidadArticulos)
        Me.GroupBox3.Controls.Add(Me.ckMarcaArticulos)
        Me.GroupBox3.Controls.Add(Me.ckFamiliaArticulos)
        Me.GroupBox3.Controls.Add(Me.PanelMarcaArticulos)
        Me.GroupBox3.Controls.Add(Me.PanelCalidadArticulos)
        Me.GroupBox3.Controls.Add(Me.PanelArticulo)
        Me.GroupBox3.Controls.Add(Me.ckArticulo)
        Me.GroupBox3.Controls.Add(Me.btnFiltrar)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.cbTarifa)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(0, 25)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1004, 182)
        Me.GroupBox3.TabIndex = 163
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Filtro"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(497, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 13)
        Me.Label1.TabIndex = 336
        Me.Label1.Text = "Comentario en Impresión:"
        '
        'txtComentarioImpresion
        '
        Me.txtComentarioImpresion.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComentarioImpresion.Location = New System.Drawing.Point(662, 19)
        Me.txtComentarioImpresion.MaxLength = 100
        Me.txtComentarioImpresion.Name = "txtComentarioImpresion"
        Me.txtComentarioImpresion.Size = New System.Drawing.Size(291, 21)
        Me.txtComentarioImpresion.TabIndex = 335
        '
        'PanelFamiliaArticulos
        '
        Me.PanelFamiliaArticulos.Controls.Add(Me.ckSubfamiliaArticulos)
        Me.PanelFamiliaArticulos.Controls.Add(Me.lbRefFamiliaArticulos)
        Me.PanelFamiliaArticulos.Controls.Add(Me.lbFamiliaArticulos)
        Me.PanelFamiliaArticulos.Controls.Add(Me.btnBuscarFamiliaArticulos)
        Me.PanelFamiliaArticulos.Controls.Add(Me.PanelSubfamiliaArticulos)
        Me.PanelFamiliaArticulos.Location = New System.Drawing.Point(86, 47)
        Me.PanelFamiliaArticulos.Name = "PanelFamiliaArticulos"
        Me.PanelFamiliaArticulos.Size = New System.Drawing.Size(688, 48)
        Me.PanelFamiliaArticulos.TabIndex = 334
        Me.PanelFamiliaArticulos.Visible = False
        '
        'ckSubfamiliaArticulos
        '
        Me.ckSubfamiliaArticulos.AutoSize = True
        Me.ckSubfamiliaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckSubfamiliaArticulos.Location = New System.Drawing.Point(3, 28)
        Me.ckSubfamiliaArticulos.Name = "ckSubfamiliaArticulos"
        Me.ckSubfamiliaArticulos.Size = New System.Drawing.Size(86, 17)
        Me.ckSubfamiliaArticulos.TabIndex = 292
        Me.ckSubfamiliaArticulos.Text = "Subfamilia"
        '
        'lbRefFamiliaArticulos
        '
        Me.lbRefFamiliaArticulos.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefFamiliaArticulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefFamiliaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefFamiliaArticulos.Location = New System.Drawing.Point(45, 0)
        Me.lbRefFamiliaArticulos.Name = "lbRefFamiliaArticulos"
        Me.lbRefFamiliaArticulos.Size = New System.Drawing.Size(138, 21)
        Me.lbRefFamiliaArticulos.TabIndex = 274
        Me.lbRefFamiliaArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbFamiliaArticulos
        '
        Me.lbFamiliaArticulos.BackColor = System.Drawing.SystemColors.Info
        Me.lbFamiliaArticulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbFamiliaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbFamiliaArticulos.Location = New System.Drawing.Point(192, 0)
        Me.lbFamiliaArticulos.Name = "lbFamiliaArticulos"
        Me.lbFamiliaArticulos.Size = New System.Drawing.Size(447, 21)
        Me.lbFamiliaArticulos.TabIndex = 273
        Me.lbFamiliaArticulos.Text = "<NINGUNA>"
        Me.lbFamiliaArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarFamiliaArticulos
        '
        Me.btnBuscarFamiliaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarFamiliaArticulos.Image = CType(resources.GetObject("btnBuscarFamiliaArticulos.Image"), System.Drawing.Image)
        Me.btnBuscarFamiliaArticulos.Location = New System.Drawing.Point(643, -1)
        Me.btnBuscarFamiliaArticulos.Name = "btnBuscarFamiliaArticulos"
        Me.btnBuscarFamiliaArticulos.Size = New System.Drawing.Size(36, 24)
        Me.btnBuscarFamiliaArticulos.TabIndex = 265
        Me.btnBuscarFamiliaArticulos.TabStop = False
        Me.btnBuscarFamiliaArticulos.UseVisualStyleBackColor = True
        '
        'PanelSubfamiliaArticulos
        '
        Me.PanelSubfamiliaArticulos.Controls.Add(Me.lbRefSubfamiliaArticulos)
        Me.PanelSubfamiliaArticulos.Controls.Add(Me.lbSubfamiliaArticulos)
        Me.PanelSubfamiliaArticulos.Controls.Add(Me.btnBuscarSubfamiliaArticulos)
        Me.PanelSubfamiliaArticulos.Location = New System.Drawing.Point(92, 26)
        Me.PanelSubfamiliaArticulos.Name = "PanelSubfamiliaArticulos"
        Me.PanelSubfamiliaArticulos.Size = New System.Drawing.Size(594, 23)
        Me.PanelSubfamiliaArticulos.TabIndex = 300
        Me.PanelSubfamiliaArticulos.Visible = False
        '
        'lbRefSubfamiliaArticulos
        '
        Me.lbRefSubfamiliaArticulos.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefSubfamiliaArticulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefSubfamiliaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefSubfamiliaArticulos.Location = New System.Drawing.Point(3, 1)
        Me.lbRefSubfamiliaArticulos.Name = "lbRefSubfamiliaArticulos"
        Me.lbRefSubfamiliaArticulos.Size = New System.Drawing.Size(115, 21)
        Me.lbRefSubfamiliaArticulos.TabIndex = 295
        Me.lbRefSubfamiliaArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbSubfamiliaArticulos
        '
        Me.lbSubfamiliaArticulos.BackColor = System.Drawing.SystemColors.Info
        Me.lbSubfamiliaArticulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbSubfamiliaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbSubfamiliaArticulos.Location = New System.Drawing.Point(124, 1)
        Me.lbSubfamiliaArticulos.Name = "lbSubfamiliaArticulos"
        Me.lbSubfamiliaArticulos.Size = New System.Drawing.Size(423, 21)
        Me.lbSubfamiliaArticulos.TabIndex = 294
        Me.lbSubfamiliaArticulos.Text = "<NINGUNA>"
        Me.lbSubfamiliaArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarSubfamiliaArticulos
        '
        Me.btnBuscarSubfamiliaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarSubfamiliaArticulos.Image = CType(resources.GetObject("btnBuscarSubfamiliaArticulos.Image"), System.Drawing.Image)
        Me.btnBuscarSubfamiliaArticulos.Location = New System.Drawing.Point(551, -1)
        Me.btnBuscarSubfamiliaArticulos.Name = "btnBuscarSubfamiliaArticulos"
        Me.btnBuscarSubfamiliaArticulos.Size = New System.Drawing.Size(36, 24)
        Me.btnBuscarSubfamiliaArticulos.TabIndex = 293
        Me.btnBuscarSubfamiliaArticulos.TabStop = False
        Me.btnBuscarSubfamiliaArticulos.UseVisualStyleBackColor = True
        '
        'ckCalidadArticulos
        '
        Me.ckCalidadArticulos.AutoSize = True
        Me.ckCalidadArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckCalidadArticulos.Location = New System.Drawing.Point(14, 128)
        Me.ckCalidadArticulos.Name = "ckCalidadArticulos"
        Me.ckCalidadArticulos.Size = New System.Drawing.Size(69, 17)
        Me.ckCalidadArticulos.TabIndex = 331
        Me.ckCalidadArticulos.Text = "Calidad"
        '
        'ckMarcaArticulos
        '
        Me.ckMarcaArticulos.AutoSize = True
        Me.ckMarcaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckMarcaArticulos.Location = New System.Drawing.Point(14, 102)
        Me.ckMarcaArticulos.Name = "ckMarcaArticulos"
        Me.ckMarcaArticulos.Size = New System.Drawing.Size(60, 17)
        Me.ckMarcaArticulos.TabIndex = 330
        Me.ckMarcaArticulos.Text = "Marca"
        '
        'ckFamiliaArticulos
        '
        Me.ckFamiliaArticulos.AutoSize = True
        Me.ckFamiliaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckFamiliaArticulos.Location = New System.Drawing.Point(14, 52)
        Me.ckFamiliaArticulos.Name = "ckFamiliaArticulos"
        Me.ckFamiliaArticulos.Size = New System.Drawing.Size(66, 17)
        Me.ckFamiliaArticulos.TabIndex = 329
        Me.ckFamiliaArticulos.Text = "Familia"
        '
        'PanelMarcaArticulos
        '
        Me.PanelMarcaArticulos.Controls.Add(Me.lbRefMarcaArticulos)
        Me.PanelMarcaArticulos.Controls.Add(Me.btnBuscarMarcaArticulos)
        Me.PanelMarcaArticulos.Controls.Add(Me.lbMarcaArticulos)
        Me.PanelMarcaArticulos.Location = New System.Drawing.Point(131, 98)
        Me.PanelMarcaArticulos.Name = "PanelMarcaArticulos"
        Me.PanelMarcaArticulos.Size = New System.Drawing.Size(643, 23)
        Me.PanelMarcaArticulos.TabIndex = 332
        Me.PanelMarcaArticulos.Visible = False
        '
        'lbRefMarcaArticulos
        '
        Me.lbRefMarcaArticulos.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefMarcaArticulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefMarcaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefMarcaArticulos.Location = New System.Drawing.Point(0, 0)
        Me.lbRefMarcaArticulos.Name = "lbRefMarcaArticulos"
        Me.lbRefMarcaArticulos.Size = New System.Drawing.Size(138, 21)
        Me.lbRefMarcaArticulos.TabIndex = 276
        Me.lbRefMarcaArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarMarcaArticulos
        '
        Me.btnBuscarMarcaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarMarcaArticulos.Image = CType(resources.GetObject("btnBuscarMarcaArticulos.Image"), System.Drawing.Image)
        Me.btnBuscarMarcaArticulos.Location = New System.Drawing.Point(598, -1)
        Me.btnBuscarMarcaArticulos.Name = "btnBuscarMarcaArticulos"
        Me.btnBuscarMarcaArticulos.Size = New System.Drawing.Size(36, 24)
        Me.btnBuscarMarcaArticulos.TabIndex = 266
        Me.btnBuscarMarcaArticulos.TabStop = False
        Me.btnBuscarMarcaArticulos.UseVisualStyleBackColor = True
        '
        'lbMarcaArticulos
        '
        Me.lbMarcaArticulos.BackColor = System.Drawing.SystemColors.Info
        Me.lbMarcaArticulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbMarcaArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbMarcaArticulos.Location = New System.Drawing.Point(147, 0)
        Me.lbMarcaArticulos.Name = "lbMarcaArticulos"
        Me.lbMarcaArticulos.Size = New System.Drawing.Size(447, 21)
        Me.lbMarcaArticulos.TabIndex = 275
        Me.lbMarcaArticulos.Text = "<NINGUNA>"
        Me.lbMarcaArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelCalidadArticulos
        '
        Me.PanelCalidadArticulos.Controls.Add(Me.lbRefcalidadArticulos)
        Me.PanelCalidadArticulos.Controls.Add(Me.btnBuscarCalidadArticulos)
        Me.PanelCalidadArticulos.Controls.Add(Me.lbCalidadArticulos)
        Me.PanelCalidadArticulos.Location = New System.Drawing.Point(131, 124)
        Me.PanelCalidadArticulos.Name = "PanelCalidadArticulos"
        Me.PanelCalidadArticulos.Size = New System.Drawing.Size(643, 23)
        Me.PanelCalidadArticulos.TabIndex = 333
        Me.PanelCalidadArticulos.Visible = False
        '
        'lbRefcalidadArticulos
        '
        Me.lbRefcalidadArticulos.BackColor = System.Drawing.SystemColors.Info
        Me.lbRefcalidadArticulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbRefcalidadArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRefcalidadArticulos.Location = New System.Drawing.Point(0, 0)
        Me.lbRefcalidadArticulos.Name = "lbRefcalidadArticulos"
        Me.lbRefcalidadArticulos.Size = New System.Drawing.Size(138, 21)
        Me.lbRefcalidadArticulos.TabIndex = 278
        Me.lbRefcalidadArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnBuscarCalidadArticulos
        '
        Me.btnBuscarCalidadArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuscarCalidadArticulos.Image = CType(resources.GetObject("btnBuscarCalidadArticulos.Image"), System.Drawing.Image)
        Me.btnBuscarCalidadArticulos.Location = New System.Drawing.Point(598, -1)
        Me.btnBuscarCalidadArticulos.Name = "btnBuscarCalidadArticulos"
        Me.btnBuscarCalidadArticulos.Size = New System.Drawing.Size(36, 24)
        Me.btnBuscarCalidadArticulos.TabIndex = 267
        Me.btnBuscarCalidadArticulos.TabStop = False
        Me.btnBuscarCalidadArticulos.UseVisualStyleBackColor = True
        '
        'lbCalidadArticulos
        '
        Me.lbCalidadArticulos.BackColor = System.Drawing.SystemColors.Info
        Me.lbCalidadArticulos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCalidadArticulos.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbCalidadArticulos.Location = New System.Drawing.Point(147, 0)
        Me.lbCalidadArticulos.Name = "lbCalidadArticulos"
        Me.lbCalidadArticulos.Size = New System.Drawing.Size(447, 21)
        Me.lbCalidadArticulos.TabIndex = 277
        Me.lbCalidadArticulos.Text = "<NINGUNA>"
        Me.lbCalidadArticulos.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelArticulo
        '
        Me.PanelArticulo.Controls.Add(Me.btnBuscarArticulo)
        Me.PanelArticulo.Controls.Add(Me.txtRefArticulo)
        Me.PanelArticulo.Controls.Add(Me.lbNomArticulo)
        Me.PanelArticulo.Location = New System.Drawing.Point(131, 148)
        Me.PanelArticulo.Name = "PanelArticulo"
        Me.PanelArticulo.Size = New System.Drawing.Size(643, 27)
        Me.PanelArticulo.TabIndex = 171
        Me.PanelArticulo.Visible = False
        '
        'btnBuscarArticulo
        '
        Me.btnBuscarArticulo.BackColor = System.Drawing.Color.White
        Me.btnBuscarArticulo.Image = CType(resources.GetObject("btnBuscarArticulo.Image"), System.Drawing.Image)
        Me.btnBuscarArticulo.Location = New System.Drawing.Point(598, 1)
        Me.btnBuscarArticulo.Name = "btnBuscarArticulo"
        Me.btnBuscarArticulo.Size = New System.Drawing.Size(36, 25)
        Me.btnBuscarArticulo.TabIndex = 134
        Me.btnBuscarArticulo.TabStop = False
        Me.btnBuscarArticulo.UseVisualStyleBackColor = True
        '
        'txtRefArticulo
        '
        Me.txtRefArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefArticulo.Location = New System.Drawing.Point(1, 3)
        Me.txtRefArticulo.MaxLength = 50
        Me.txtRefArticulo.Name = "txtRefArticulo"
        Me.txtRefArticulo.Size = New System.Drawing.Size(137, 21)
        Me.txtRefArticulo.TabIndex = 0
        '
        'lbNomArticulo
        '
        Me.lbNomArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbNomArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNomArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbNomArticulo.Location = New System.Drawing.Point(147, 3)
        Me.lbNomArticulo.Name = "lbNomArticulo"
        Me.lbNomArticulo.Size = New System.Drawing.Size(447, 21)
        Me.lbNomArticulo.TabIndex = 135
        Me.lbNomArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ckArticulo
        '
        Me.ckArticulo.AutoSize = True
        Me.ckArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ckArticulo.Location = New System.Drawing.Point(14, 154)
        Me.ckArticulo.Name = "ckArticulo"
        Me.ckArticulo.Size = New System.Drawing.Size(69, 17)
        Me.ckArticulo.TabIndex = 170
        Me.ckArticulo.Text = "Artículo"
        '
        'btnFiltrar
        '
        Me.btnFiltrar.BackColor = System.Drawing.Color.White
        Me.btnFiltrar.Image = CType(resources.GetObject("btnFiltrar.Image"), System.Drawing.Image)
        Me.btnFiltrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFiltrar.Location = New System.Drawing.Point(780, 149)
        Me.btnFiltrar.Name = "btnFiltrar"
        Me.btnFiltrar.Size = New System.Drawing.Size(80, 27)
        Me.btnFiltrar.TabIndex = 169
        Me.btnFiltrar.TabStop = False
        Me.btnFiltrar.Text = "Filtrar"
        Me.btnFiltrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnFiltrar.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(29, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 167
        Me.Label4.Text = "Tarifa :"
        '
        'cbTarifa
        '
        Me.cbTarifa.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbTarifa.FormattingEnabled = True
        Me.cbTarifa.Location = New System.Drawing.Point(84, 20)
        Me.cbTarifa.Name = "cbTarifa"
        Me.cbTarifa.Size = New System.Drawing.Size(402, 21)
        Me.cbTarifa.TabIndex = 166
        '
        'TablaTarifas
        '
        Me.TablaTarifas.AllowUserToAddRows = False
        Me.TablaTarifas.AllowUserToDeleteRows = False
        Me.TablaTarifas.AllowUserToResizeRows = False
        Me.TablaTarifas.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.TablaTarifas.ColumnHeadersHeight = 31
        Me.TablaTarifas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.TablaTarifas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNArticulo, Me.cReferencia, Me.cArticulo, Me.cColor, Me.cTalla, Me.cPrecioCoste, Me.cPrecioActual, Me.cPrecioNuevo, Me.cPrecioOferta, Me.cPrecioOfertaNuevo, Me.cOfertaActiva})
        Me.TablaTarifas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TablaTarifas.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.TablaTarifas.Location = New System.Drawing.Point(0, 207)
        Me.TablaTarifas.Name = "TablaTarifas"
        Me.TablaTarifas.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.TablaTarifas.Size = New System.Drawing.Size(1004, 436)
        Me.TablaTarifas.TabIndex = 164
        '
        'cNArticulo
        '
        Me.cNArticulo.ContextMenuStrip = Me.cmsNuevoPrecio
        Me.cNArticulo.DataPropertyName = "NArticulo"
        Me.cNArticulo.FillWeight = 60.0!
        Me.cNArticulo.HeaderText = "NArticulo"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.ReadOnly = True
        Me.cNArticulo.Visible = False
        Me.cNArticulo.Width = 50
        '
        'cmsNuevoPrecio
        '
        Me.cmsNuevoPrecio.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAsignarPrecioSel, Me.btnIncrementarPrecioSel, Me.ToolStripSeparator5, Me.btnAsignarPrecioTodos, Me.btnIncrementarPrecioTodos, Me.ToolStripSeparator4})
        Me.cmsNuevoPrecio.Name = "ContextMenuStrip1"
        Me.cmsNuevoPrecio.Size = New System.Drawing.Size(421, 104)
        '
        'btnAsignarPrecioSel
        '
        Me.btnAsignarPrecioSel.Image = CType(resources.GetObject("btnAsignarPrecioSel.Image"), System.Drawing.Image)
        Me.btnAsignarPrecioSel.Name = "btnAsignarPrecioSel"
        Me.btnAsignarPrecioSel.Size = New System.Drawing.Size(420, 22)
        Me.btnAsignarPrecioSel.Text = "Asignar Nuevo Precio a las Filas Seleccionadas"
        '
        'btnIncrementarPrecioSel
        '
        Me.btnIncrementarPrecioSel.Image = CType(resources.GetObject("btnIncrementarPrecioSel.Image"), System.Drawing.Image)
        Me.btnIncrementarPrecioSel.Name = "btnIncrementarPrecioSel"
        Me.btnIncrementarPrecioSel.Size = New System.Drawing.Size(420, 22)
        Me.btnIncrementarPrecioSel.Text = "Incrementar / Decrementar Nuevo Precio a las Filas Seleccionadas"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(417, 6)
        '
        'btnAsignarPrecioTodos
        '
        Me.btnAsignarPrecioTodos.Image = CType(resources.GetObject("btnAsignarPrecioTodos.Image"), System.Drawing.Image)
        Me.btnAsignarPrecioTodos.Name = "btnAsignarPrecioTodos"
        Me.btnAsignarPrecioTodos.Size = New System.Drawing.Size(420, 22)
        Me.btnAsignarPrecioTodos.Text = "Asignar Nuevo Precio a Todas las Filas"
        '
        'btnIncrementarPrecioTodos
        '
        Me.btnIncrementarPrecioTodos.Image = CType(resources.GetObject("btnIncrementarPrecioTodos.Image"), System.Drawing.Image)
        Me.btnIncrementarPrecioTodos.Name = "btnIncrementarPrecioTodos"
        Me.btnIncrementarPrecioTodos.Size = New System.Drawing.Size(420, 22)
        Me.btnIncrementarPrecioTodos.Text = "Incrementar / Decrementar Nuevo Precio a Todas las Filas"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(417, 6)
        '
        'cReferencia
        '
        Me.cReferencia.DataPropertyName = "Referencia"
        Me.cReferencia.FillWeight = 60.0!
        Me.cReferencia.HeaderText = "Ref"
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        Me.cReferencia.Width = 80
        '
        'cArticulo
        '
        Me.cArticulo.DataPropertyName = "Articulo"
        Me.cArticulo.FillWeight = 60.0!
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.ReadOnly = True
        Me.cArticulo.Width = 250
        '
        'cColor
        '
        Me.cColor.DataPropertyName = "Color"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.cColor.DefaultCellStyle = DataGridViewCellStyle1
        Me.cColor.FillWeight = 60.0!
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        '
        'cTalla
        '
        Me.cTalla.DataPropertyName = "Talla"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cTalla.DefaultCellStyle = DataGridViewCellStyle5
        Me.cTalla.FillWeight = 60.0!
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        '
        'cPrecioCoste
        '
        Me.cPrecioCoste.DataPropertyName = "PrecioCoste"
        Me.cPrecioCoste.HeaderText = "Precio Coste"
        Me.cPrecioCoste.Name = "cPrecioCoste"
        Me.cPrecioCoste.ReadOnly = True
        '
        'cPrecioActual
        '
        Me.cPrecioActual.DataPropertyName = "PrecioActual"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioActual.DefaultCellStyle = DataGridViewCellStyle6
        Me.cPrecioActual.FillWeight = 60.0!
        Me.cPrecioActual.HeaderText = "Precio/Tarifa"
        Me.cPrecioActual.Name = "cPrecioActual"
        Me.cPrecioActual.ReadOnly = True
        '
        'cPrecioNuevo
        '
        Me.cPrecioNuevo.ContextMenuStrip = Me.cmsNuevoPrecio
        Me.cPrecioNuevo.DataPropertyName = "NuevoPrecio"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioNuevo.DefaultCellStyle = DataGridViewCellStyle7
        Me.cPrecioNuevo.FillWeight = 60.0!
        Me.cPrecioNuevo.HeaderText = "Nuevo Precio"
        Me.cPrecioNuevo.Name = "cPrecioNuevo"
        '
        'cPrecioOferta
        '
        Me.cPrecioOferta.DataPropertyName = "PrecioOfertaActual"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioOferta.DefaultCellStyle = DataGridViewCellStyle8
        Me.cPrecioOferta.HeaderText = "Precio Oferta"
        Me.cPrecioOferta.Name = "cPrecioOferta"
        Me.cPrecioOferta.ReadOnly = True
        '
        'cPrecioOfertaNuevo
        '
        Me.cPrecioOfertaNuevo.ContextMenuStrip = Me.cmsNuevoPrecioOferta
        Me.cPrecioOfertaNuevo.DataPropertyName = "NuevoPrecioOferta"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cPrecioOfertaNuevo.DefaultCellStyle = DataGridViewCellStyle9
        Me.cPrecioOfertaNuevo.HeaderText = "Nuevo P. Oferta"
        Me.cPrecioOfertaNuevo.Name = "cPrecioOfertaNuevo"
        '
        'cmsNuevoPrecioOferta
        '
        Me.cmsNuevoPrecioOferta.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAsignarPrecioOfertaSel, Me.btnIncrementarPrecioOfertaSel, Me.ToolStripSeparator2, Me.btnAsignarPrecioOfertaTodos, Me.btnIncrementarPrecioOfertaTodos})
        Me.cmsNuevoPrecioOferta.Name = "ContextMenuStrip1"
        Me.cmsNuevoPrecioOferta.Size = New System.Drawing.Size(473, 98)
        '
        'btnAsignarPrecioOfertaSel
        '
        Me.btnAsignarPrecioOfertaSel.Image = CType(resources.GetObject("btnAsignarPrecioOfertaSel.Image"), System.Drawing.Image)
        Me.btnAsignarPrecioOfertaSel.Name = "btnAsignarPrecioOfertaSel"
        Me.btnAsignarPrecioOfertaSel.Size = New System.Drawing.Size(472, 22)
        Me.btnAsignarPrecioOfertaSel.Text = "Asignar Nuevo Precio de Oferta a las Filas Seleccionadas"
        '
        'btnIncrementarPrecioOfertaSel
        '
        Me.btnIncrementarPrecioOfertaSel.Image = CType(resources.GetObject("btnIncrementarPrecioOfertaSel.Image"), System.Drawing.Image)
        Me.btnIncrementarPrecioOfertaSel.Name = "btnIncrementarPrecioOfertaSel"
        Me.btnIncrementarPrecioOfertaSel.Size = New System.Drawing.Size(472, 22)
        Me.btnIncrementarPrecioOfertaSel.Text = "Incrementar / Decrementar Nuevo Precio de Oferta a las Filas Seleccionadas"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(469, 6)
        '
        'btnAsignarPrecioOfertaTodos
        '
        Me.btnAsignarPrecioOfertaTodos.Image = CType(resources.GetObject("btnAsignarPrecioOfertaTodos.Image"), System.Drawing.Image)
        Me.btnAsignarPrecioOfertaTodos.Name = "btnAsignarPrecioOfertaTodos"
        Me.btnAsignarPrecioOfertaTodos.Size = New System.Drawing.Size(472, 22)
        Me.btnAsignarPrecioOfertaTodos.Text = "Asignar Nuevo Precio de Oferta a Todas las Filas"
        '
        'btnIncrementarPrecioOfertaTodos
        '
        Me.btnIncrementarPrecioOfertaTodos.Image = CType(resources.GetObject("btnIncrementarPrecioOfertaTodos.Image"), System.Drawing.Image)
        Me.btnIncrementarPrecioOfertaTodos.Name = "btnIncrementarPrecioOfertaTodos"
        Me.btnIncrementarPrecioOfertaTodos.Size = New System.Drawing.Size(472, 22)
        Me.btnIncrementarPrecioOfertaTodos.Text = "Incrementar / Decrementar Nuevo Precio de Oferta a Todas las Filas"
        '
        'cOfertaActiva
        '
        Me.cOfertaActiva.ContextMenuStrip = Me.cmsActivarOferta
        Me.cOfertaActiva.DataPropertyName = "OfertaActiva"
        Me.cOfertaActiva.HeaderText = "Oferta Activa"
        Me.cOfertaActiva.Name = "cOfertaActiva"
        '
        'cmsActivarOferta
        '
        Me.cmsActivarOferta.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnActivarOfertaFilasSel, Me.btnDesactivarOfertaFilasSel, Me.ToolStripSeparator3, Me.btnActivarOfertaFilasTodas, Me.btnDesactivarOfertaFilasTodas})
        Me.cmsActivarOferta.Name = "ContextMenuStrip1"
        Me.cmsActivarOferta.Size = New System.Drawing.Size(294, 98)
        '
        'btnActivarOfertaFilasSel
        '
        Me.btnActivarOfertaFilasSel.Name = "btnActivarOfertaFilasSel"
        Me.btnActivarOfertaFilasSel.Size = New System.Drawing.Size(293, 22)
        Me.btnActivarOfertaFilasSel.Text = "Activar Oferta a las Filas Seleccionadas"
        '
        'btnDesactivarOfertaFilasSel
        '
        Me.btnDesactivarOfertaFilasSel.Name = "btnDesactivarOfertaFilasSel"
        Me.btnDesactivarOfertaFilasSel.Size = New System.Drawing.Size(293, 22)
        Me.btnDesactivarOfertaFilasSel.Text = "Desactivar Oferta a las Filas Seleccionadas"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(290, 6)
        '
        'btnActivarOfertaFilasTodas
        '
        Me.btnActivarOfertaFilasTodas.Name = "btnActivarOfertaFilasTodas"
        Me.btnActivarOfertaFilasTodas.Size = New System.Drawing.Size(293, 22)
        Me.btnActivarOfertaFilasTodas.Text = "Activar Oferta a Todas las Filas"
        '
        'btnDesactivarOfertaFilasTodas
        '
        Me.btnDesactivarOfertaFilasTodas.Name = "btnDesactivarOfertaFilasTodas"
        Me.btnDesactivarOfertaFilasTodas.Size = New System.Drawing.Size(293, 22)
        Me.btnDesactivarOfertaFilasTodas.Text = "Desactivar Oferta a Todas las Filas"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BarraP)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(0, 643)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1004, 43)
        Me.GroupBox1.TabIndex = 165
        Me.GroupBox1.TabStop = False
        '
        'BarraP
        '
        Me.BarraP.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BarraP.Location = New System.Drawing.Point(3, 17)
        Me.BarraP.Name = "BarraP"
        Me.BarraP.Size = New System.Drawing.Size(998, 23)
        Me.BarraP.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.ContextMenuStrip = Me.cmsNuevoPrecio
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NArticulo"
        Me.DataGridViewTextBoxColumn1.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = ">"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Visible = False
        Me.DataGridViewTextBoxColumn1.Width = 50
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Referencia"
        Me.DataGridViewTextBoxColumn2.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "Ref"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 80
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Nombre"
        Me.DataGridViewTextBoxColumn3.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 350
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Color"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn4.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Talla"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn5.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "PrecioActual"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn6.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "Precio/Tarifa"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "NuevoPrecio"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn7.FillWeight = 60.0!
        Me.DataGridViewTextBoxColumn7.HeaderText = "Nuevo Precio"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "PrecioOfertaActual"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn8.HeaderText = "Precio Oferta"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.ContextMenuStrip = Me.cmsNuevoPrecioOferta
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "NuevoPrecioOferta"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn9.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn9.HeaderText = "Nuevo P. Oferta"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'ckImprimirDatosEmpresa
        '
        Me.ckImprimirDatosEmpresa.AutoSize = True
        Me.ckImprimirDatosEmpresa.Location = New System.Drawing.Point(780, 46)
        Me.ckImprimirDatosEmpresa.Name = "ckImprimirDatosEmpresa"
        Me.ckImprimirDatosEmpresa.Size = New System.Drawing.Size(202, 17)
        Me.ckImprimirDatosEmpresa.TabIndex = 337
        Me.ckImprimirDatosEmpresa.Text = "Imprimir Datos de La Empresa"
        Me.ckImprimirDatosEmpresa.UseVisualStyleBackColor = True
        '
        'frmTarifas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1004, 686)
        Me.ControlBox = False
        Me.Controls.Add(Me.TablaTarifas)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Barra)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmTarifas"
        Me.Text = "Tarifas Artículos"
        Me.Barra.ResumeLayout(False)
        Me.Barra.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.PanelFamiliaArticulos.ResumeLayout(False)
        Me.PanelFamiliaArticulos.PerformLayout()
        Me.PanelSubfamiliaArticulos.ResumeLayout(False)
        Me.PanelMarcaArticulos.ResumeLayout(False)
        Me.PanelCalidadArticulos.ResumeLayout(False)
        Me.PanelArticulo.ResumeLayout(False)
        Me.PanelArticulo.PerformLayout()
        CType(Me.TablaTarifas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsNuevoPrecio.ResumeLayout(False)
        Me.cmsNuevoPrecioOferta.ResumeLayout(False)
        Me.cmsActivarOferta.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Barra As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCerrar As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cbTarifa As System.Windows.Forms.ComboBox
    Friend WithEvents TablaTarifas As System.Windows.Forms.DataGridView
    Friend WithEvents btnRegularizar As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnImprimir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnFiltrar As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BarraP As System.Windows.Forms.ProgressBar
    Friend WithEvents btnEliminarTarifa As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAgregar As System.Windows.Forms.ToolStripButton
    Friend WithEvents PanelArticulo As System.Windows.Forms.Panel
    Friend WithEvents btnBuscarArticulo As System.Windows.Forms.Button
    Friend WithEvents txtRefArticulo As System.Windows.Forms.TextBox
    Friend WithEvents lbNomArticulo As System.Windows.Forms.Label
    Friend WithEvents ckArticulo As System.Windows.Forms.CheckBox
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PanelFamiliaArticulos As System.Windows.Forms.Panel
    Friend WithEvents ckSubfamiliaArticulos As System.Windows.Forms.CheckBox
    Friend WithEvents lbRefFamiliaArticulos As System.Windows.Forms.Label
    Friend WithEvents lbFamiliaArticulos As System.Windows.Forms.Label
    Friend WithEvents btnBuscarFamiliaArticulos As System.Windows.Forms.Button
    Friend WithEvents PanelSubfamiliaArticulos As System.Windows.Forms.Panel
    Friend WithEvents lbRefSubfamiliaArticulos As System.Windows.Forms.Label
    Friend WithEvents lbSubfamiliaArticulos As System.Windows.Forms.Label
    Friend WithEvents btnBuscarSubfamiliaArticulos As System.Windows.Forms.Button
    Friend WithEvents ckCalidadArticulos As System.Windows.Forms.CheckBox
    Friend WithEvents ckMarcaArticulos As System.Windows.Forms.CheckBox
    Friend WithEvents ckFamiliaArticulos As System.Windows.Forms.CheckBox
    Friend WithEvents PanelMarcaArticulos As System.Windows.Forms.Panel
    Friend WithEvents lbRefMarcaArticulos As System.Windows.Forms.Label
    Friend WithEvents btnBuscarMarcaArticulos As System.Windows.Forms.Button
    Friend WithEvents lbMarcaArticulos As System.Windows.Forms.Label
    Friend WithEvents PanelCalidadArticulos As System.Windows.Forms.Panel
    Friend WithEvents lbRefcalidadArticulos As System.Windows.Forms.Label
    Friend WithEvents btnBuscarCalidadArticulos As System.Windows.Forms.Button
    Friend WithEvents lbCalidadArticulos As System.Windows.Forms.Label
    Friend WithEvents cmsNuevoPrecio As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnAsignarPrecioSel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnIncrementarPrecioSel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAsignarPrecioTodos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnIncrementarPrecioTodos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsNuevoPrecioOferta As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnAsignarPrecioOfertaSel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnIncrementarPrecioOfertaSel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnAsignarPrecioOfertaTodos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnIncrementarPrecioOfertaTodos As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsActivarOferta As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents btnActivarOfertaFilasSel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDesactivarOfertaFilasSel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnActivarOfertaFilasTodas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnDesactivarOfertaFilasTodas As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtComentarioImpresion As System.Windows.Forms.TextBox
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioCoste As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioActual As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioNuevo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioOferta As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPrecioOfertaNuevo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cOfertaActiva As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ckImprimirDatosEmpresa As System.Windows.Forms.CheckBox
End Class
