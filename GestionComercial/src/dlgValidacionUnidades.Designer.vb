<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgValidacionUnidades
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgValidacionUnidades))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.cbEnvase = New System.Windows.Forms.ComboBox()
        Me.gbEnvase = New System.Windows.Forms.GroupBox()
        Me.lbEnvase = New System.Windows.Forms.Label()
        Me.gbUnidades = New System.Windows.Forms.GroupBox()
        Me.btnValidarTodo = New System.Windows.Forms.Button()
        Me.lbPendientesValidar = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAceptarEnvase = New System.Windows.Forms.Button()
        Me.dgUnidades = New System.Windows.Forms.DataGridView()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.gbDatosArticulo = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbArticulo = New System.Windows.Forms.Label()
        Me.lbReferencia = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbProceso = New System.Windows.Forms.Label()
        Me.lbColor = New System.Windows.Forms.Label()
        Me.lbTalla = New System.Windows.Forms.Label()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNivel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNNivel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cUbicacion = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cUbicacionArticulosBase = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cMotivoSaldo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbEnvase.SuspendLayout()
        Me.gbUnidades.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgUnidades, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.gbDatosArticulo.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.Transparent
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.ForeColor = System.Drawing.Color.Black
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(645, 6)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(131, 55)
        Me.btnCancelar.TabIndex = 2
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.Transparent
        Me.btnAceptar.ForeColor = System.Drawing.Color.Black
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(13, 6)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(131, 55)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'cbEnvase
        '
        Me.cbEnvase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEnvase.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEnvase.FormattingEnabled = True
        Me.cbEnvase.Location = New System.Drawing.Point(414, 26)
        Me.cbEnvase.Name = "cbEnvase"
        Me.cbEnvase.Size = New System.Drawing.Size(135, 50)
        Me.cbEnvase.TabIndex = 178
        '
        'gbEnvase
        '
        Me.gbEnvase.Controls.Add(Me.cbEnvase)
        Me.gbEnvase.Controls.Add(Me.lbEnvase)
        Me.gbEnvase.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbEnvase.Location = New System.Drawing.Point(0, 104)
        Me.gbEnvase.Name = "gbEnvase"
        Me.gbEnvase.Size = New System.Drawing.Size(794, 85)
        Me.gbEnvase.TabIndex = 177
        Me.gbEnvase.TabStop = False
        Me.gbEnvase.Text = "Filtro Envasado"
        Me.gbEnvase.Visible = False
        '
        'lbEnvase
        '
        Me.lbEnvase.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbEnvase.Location = New System.Drawing.Point(40, 48)
        Me.lbEnvase.Name = "lbEnvase"
        Me.lbEnvase.Size = New System.Drawing.Size(370, 19)
        Me.lbEnvase.TabIndex = 181
        Me.lbEnvase.Text = "Label1"
        Me.lbEnvase.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gbUnidades
        '
        Me.gbUnidades.Controls.Add(Me.btnValidarTodo)
        Me.gbUnidades.Controls.Add(Me.lbPendientesValidar)
        Me.gbUnidades.Controls.Add(Me.Label1)
        Me.gbUnidades.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbUnidades.Location = New System.Drawing.Point(0, 189)
        Me.gbUnidades.Name = "gbUnidades"
        Me.gbUnidades.Size = New System.Drawing.Size(794, 85)
        Me.gbUnidades.TabIndex = 178
        Me.gbUnidades.TabStop = False
        '
        'btnValidarTodo
        '
        Me.btnValidarTodo.BackColor = System.Drawing.Color.Transparent
        Me.btnValidarTodo.ForeColor = System.Drawing.Color.Black
        Me.btnValidarTodo.Image = CType(resources.GetObject("btnValidarTodo.Image"), System.Drawing.Image)
        Me.btnValidarTodo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnValidarTodo.Location = New System.Drawing.Point(616, 22)
        Me.btnValidarTodo.Name = "btnValidarTodo"
        Me.btnValidarTodo.Size = New System.Drawing.Size(160, 55)
        Me.btnValidarTodo.TabIndex = 335
        Me.btnValidarTodo.Text = "Validar Todo"
        Me.btnValidarTodo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnValidarTodo.UseVisualStyleBackColor = False
        '
        'lbPendientesValidar
        '
        Me.lbPendientesValidar.BackColor = System.Drawing.Color.LightYellow
        Me.lbPendientesValidar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbPendientesValidar.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbPendientesValidar.Location = New System.Drawing.Point(309, 23)
        Me.lbPendientesValidar.Margin = New System.Windows.Forms.Padding(0)
        Me.lbPendientesValidar.Name = "lbPendientesValidar"
        Me.lbPendientesValidar.Size = New System.Drawing.Size(240, 50)
        Me.lbPendientesValidar.TabIndex = 334
        Me.lbPendientesValidar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.Location = New System.Drawing.Point(40, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(256, 19)
        Me.Label1.TabIndex = 183
        Me.Label1.Text = "Unidades Pendientes Validar:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnAceptarEnvase)
        Me.Panel1.Controls.Add(Me.btnCancelar)
        Me.Panel1.Controls.Add(Me.btnAceptar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 549)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(794, 69)
        Me.Panel1.TabIndex = 179
        '
        'btnAceptarEnvase
        '
        Me.btnAceptarEnvase.BackColor = System.Drawing.Color.Transparent
        Me.btnAceptarEnvase.ForeColor = System.Drawing.Color.Black
        Me.btnAceptarEnvase.Image = CType(resources.GetObject("btnAceptarEnvase.Image"), System.Drawing.Image)
        Me.btnAceptarEnvase.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptarEnvase.Location = New System.Drawing.Point(158, 6)
        Me.btnAceptarEnvase.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnAceptarEnvase.Name = "btnAceptarEnvase"
        Me.btnAceptarEnvase.Size = New System.Drawing.Size(174, 55)
        Me.btnAceptarEnvase.TabIndex = 340
        Me.btnAceptarEnvase.Text = "           Aceptar y         Cerrar Envase"
        Me.btnAceptarEnvase.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptarEnvase.UseVisualStyleBackColor = False
        Me.btnAceptarEnvase.Visible = False
        '
        'dgUnidades
        '
        Me.dgUnidades.AllowUserToAddRows = False
        Me.dgUnidades.AllowUserToDeleteRows = False
        Me.dgUnidades.AllowUserToResizeRows = False
        Me.dgUnidades.BackgroundColor = System.Drawing.Color.White
        Me.dgUnidades.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUnidades.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNivel, Me.cNArticulo, Me.cTalla, Me.cColor, Me.cNNivel, Me.cCantidad, Me.cUbicacion, Me.cUbicacionArticulosBase, Me.cMotivoSaldo})
        Me.dgUnidades.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgUnidades.Location = New System.Drawing.Point(0, 0)
        Me.dgUnidades.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dgUnidades.MultiSelect = False
        Me.dgUnidades.Name = "dgUnidades"
        Me.dgUnidades.RowHeadersVisible = False
        Me.dgUnidades.RowHeadersWidth = 43
        Me.dgUnidades.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgUnidades.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgUnidades.RowTemplate.Height = 50
        Me.dgUnidades.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgUnidades.Size = New System.Drawing.Size(794, 275)
        Me.dgUnidades.TabIndex = 338
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.dgUnidades)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(0, 274)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(794, 275)
        Me.Panel2.TabIndex = 3
        '
        'gbDatosArticulo
        '
        Me.gbDatosArticulo.Controls.Add(Me.TableLayoutPanel2)
        Me.gbDatosArticulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbDatosArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDatosArticulo.Location = New System.Drawing.Point(0, 0)
        Me.gbDatosArticulo.Name = "gbDatosArticulo"
        Me.gbDatosArticulo.Size = New System.Drawing.Size(794, 104)
        Me.gbDatosArticulo.TabIndex = 180
        Me.gbDatosArticulo.TabStop = False
        Me.gbDatosArticulo.Text = "Datos del Artículo"
        Me.gbDatosArticulo.Visible = False
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 7
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 110.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 160.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 130.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label13, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbArticulo, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbReferencia, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label12, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lbProceso, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.lbColor, 6, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.lbTalla, 5, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 17)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.Padding = New System.Windows.Forms.Padding(0, 4, 0, 0)
        Me.TableLayoutPanel2.RowCount = 3
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(788, 84)
        Me.TableLayoutPanel2.TabIndex = 336
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label13.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(53, 6)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 31)
        Me.Label13.TabIndex = 173
        Me.Label13.Text = "Artículo:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.Color.LightYellow
        Me.lbArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel2.SetColumnSpan(Me.lbArticulo, 3)
        Me.lbArticulo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbArticulo.Location = New System.Drawing.Point(212, 6)
        Me.lbArticulo.Margin = New System.Windows.Forms.Padding(2)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(314, 31)
        Me.lbArticulo.TabIndex = 176
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbReferencia
        '
        Me.lbReferencia.BackColor = System.Drawing.Color.LightYellow
        Me.lbReferencia.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbReferencia.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbReferencia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbReferencia.Location = New System.Drawing.Point(112, 6)
        Me.lbReferencia.Margin = New System.Windows.Forms.Padding(2)
        Me.lbReferencia.Name = "lbReferencia"
        Me.lbReferencia.Size = New System.Drawing.Size(96, 31)
        Me.lbReferencia.TabIndex = 177
        Me.lbReferencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label12.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(50, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 35)
        Me.Label12.TabIndex = 186
        Me.Label12.Text = "Proceso:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbProceso
        '
        Me.lbProceso.BackColor = System.Drawing.Color.LightYellow
        Me.lbProceso.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TableLayoutPanel2.SetColumnSpan(Me.lbProceso, 4)
        Me.lbProceso.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbProceso.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbProceso.Location = New System.Drawing.Point(112, 41)
        Me.lbProceso.Margin = New System.Windows.Forms.Padding(2)
        Me.lbProceso.Name = "lbProceso"
        Me.lbProceso.Size = New System.Drawing.Size(414, 31)
        Me.lbProceso.TabIndex = 358
        Me.lbProceso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbColor
        '
        Me.lbColor.BackColor = System.Drawing.Color.LightYellow
        Me.lbColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbColor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbColor.Location = New System.Drawing.Point(660, 6)
        Me.lbColor.Margin = New System.Windows.Forms.Padding(2)
        Me.lbColor.Name = "lbColor"
        Me.lbColor.Size = New System.Drawing.Size(126, 31)
        Me.lbColor.TabIndex = 174
        Me.lbColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbTalla
        '
        Me.lbTalla.BackColor = System.Drawing.Color.LightYellow
        Me.lbTalla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTalla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbTalla.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbTalla.Location = New System.Drawing.Point(530, 6)
        Me.lbTalla.Margin = New System.Windows.Forms.Padding(2)
        Me.lbTalla.Name = "lbTalla"
        Me.lbTalla.Size = New System.Drawing.Size(126, 31)
        Me.lbTalla.TabIndex = 175
        Me.lbTalla.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Nivel"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Almacén"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn2.HeaderText = "Pasillo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn3.HeaderText = "Hilera"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.HeaderText = "Altura"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "NNivel"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn5.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Visible = False
        Me.DataGridViewTextBoxColumn5.Width = 90
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "Cantidad"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 74
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn7.HeaderText = "Ubicación Artículo"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.Width = 125
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn8.HeaderText = "Ubicación Artículos Base"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 125
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "Motivo Saldo"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn9.Width = 225
        '
        'cNivel
        '
        Me.cNivel.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cNivel.DataPropertyName = "Nivel"
        Me.cNivel.HeaderText = "Estado"
        Me.cNivel.Name = "cNivel"
        Me.cNivel.ReadOnly = True
        Me.cNivel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cNArticulo
        '
        Me.cNArticulo.HeaderText = "NArticulo"
        Me.cNArticulo.Name = "cNArticulo"
        Me.cNArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNArticulo.Visible = False
        '
        'cTalla
        '
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTalla.Visible = False
        '
        'cColor
        '
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        Me.cColor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cColor.Visible = False
        '
        'cNNivel
        '
        Me.cNNivel.DataPropertyName = "NNivel"
        Me.cNNivel.HeaderText = "NNivel"
        Me.cNNivel.Name = "cNNivel"
        Me.cNNivel.ReadOnly = True
        Me.cNNivel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNNivel.Visible = False
        '
        'cCantidad
        '
        Me.cCantidad.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.cCantidad.DataPropertyName = "Cantidad"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle8
        Me.cCantidad.HeaderText = "Cantidad"
        Me.cCantidad.Name = "cCantidad"
        Me.cCantidad.ReadOnly = True
        Me.cCantidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidad.Width = 101
        '
        'cUbicacion
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.cUbicacion.DefaultCellStyle = DataGridViewCellStyle9
        Me.cUbicacion.HeaderText = "Ubicación Artículo"
        Me.cUbicacion.Name = "cUbicacion"
        Me.cUbicacion.ReadOnly = True
        Me.cUbicacion.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cUbicacion.Width = 125
        '
        'cUbicacionArticulosBase
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.cUbicacionArticulosBase.DefaultCellStyle = DataGridViewCellStyle10
        Me.cUbicacionArticulosBase.HeaderText = "Ubicación Artículos Base"
        Me.cUbicacionArticulosBase.Name = "cUbicacionArticulosBase"
        Me.cUbicacionArticulosBase.ReadOnly = True
        Me.cUbicacionArticulosBase.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cUbicacionArticulosBase.Width = 125
        '
        'cMotivoSaldo
        '
        Me.cMotivoSaldo.HeaderText = "Motivo Saldo"
        Me.cMotivoSaldo.Name = "cMotivoSaldo"
        Me.cMotivoSaldo.ReadOnly = True
        Me.cMotivoSaldo.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cMotivoSaldo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cMotivoSaldo.Width = 190
        '
        'dlgValidacionUnidades
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(794, 618)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.gbUnidades)
        Me.Controls.Add(Me.gbEnvase)
        Me.Controls.Add(Me.gbDatosArticulo)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "dlgValidacionUnidades"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Finalización Unidades"
        Me.gbEnvase.ResumeLayout(False)
        Me.gbUnidades.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgUnidades, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.gbDatosArticulo.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents cbEnvase As System.Windows.Forms.ComboBox
    Friend WithEvents gbEnvase As System.Windows.Forms.GroupBox
    Friend WithEvents lbEnvase As System.Windows.Forms.Label
    Friend WithEvents gbUnidades As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbPendientesValidar As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnValidarTodo As System.Windows.Forms.Button
    Friend WithEvents btnAceptarEnvase As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgUnidades As System.Windows.Forms.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents gbDatosArticulo As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbArticulo As System.Windows.Forms.Label
    Friend WithEvents lbReferencia As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbProceso As System.Windows.Forms.Label
    Friend WithEvents lbColor As System.Windows.Forms.Label
    Friend WithEvents lbTalla As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNivel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNNivel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUbicacion As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cUbicacionArticulosBase As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cMotivoSaldo As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
