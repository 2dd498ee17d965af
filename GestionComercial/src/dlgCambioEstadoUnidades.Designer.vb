<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgCambioEstadoUnidades
    Inherits System.Windows.Forms.Form

    'Form invalida a Dispose para limpiar la lista de componentes.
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgCambioEstadoUnidades))
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.cbEnvaseOrigen = New System.Windows.Forms.ComboBox()
        Me.lbEnvase = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.dgUnidadesOrigen = New System.Windows.Forms.DataGridView()
        Me.gbDatosArticulo = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lbArticulo = New System.Windows.Forms.Label()
        Me.lbReferencia = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lbProceso = New System.Windows.Forms.Label()
        Me.lbColor = New System.Windows.Forms.Label()
        Me.lbTalla = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.dgUnidadesDestino = New System.Windows.Forms.DataGridView()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rbEliminarValidacion = New System.Windows.Forms.RadioButton()
        Me.rbCambioEstado = New System.Windows.Forms.RadioButton()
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
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNivelOrigen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNArticuloOrigen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTallaOrigen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColorOrigen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNNivelOrigen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadValidadaOrigen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadOrigen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNivelDestino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNArticuloDestino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTallaDestino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColorDestino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNNivelDestino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidadDestino = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1.SuspendLayout()
        CType(Me.dgUnidadesOrigen, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbDatosArticulo.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.dgUnidadesDestino, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.Transparent
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.ForeColor = System.Drawing.Color.Black
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(858, 6)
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
        Me.btnAceptar.Location = New System.Drawing.Point(721, 6)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(131, 55)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'cbEnvaseOrigen
        '
        Me.cbEnvaseOrigen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbEnvaseOrigen.Font = New System.Drawing.Font("Tahoma", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbEnvaseOrigen.FormattingEnabled = True
        Me.cbEnvaseOrigen.Location = New System.Drawing.Point(353, 3)
        Me.cbEnvaseOrigen.Name = "cbEnvaseOrigen"
        Me.cbEnvaseOrigen.Size = New System.Drawing.Size(135, 50)
        Me.cbEnvaseOrigen.TabIndex = 178
        '
        'lbEnvase
        '
        Me.lbEnvase.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbEnvase.Location = New System.Drawing.Point(3, 25)
        Me.lbEnvase.Name = "lbEnvase"
        Me.lbEnvase.Size = New System.Drawing.Size(345, 19)
        Me.lbEnvase.TabIndex = 181
        Me.lbEnvase.Text = "Label1"
        Me.lbEnvase.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnCancelar)
        Me.Panel1.Controls.Add(Me.btnAceptar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 561)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(994, 69)
        Me.Panel1.TabIndex = 179
        '
        'dgUnidadesOrigen
        '
        Me.dgUnidadesOrigen.AllowUserToAddRows = False
        Me.dgUnidadesOrigen.AllowUserToDeleteRows = False
        Me.dgUnidadesOrigen.AllowUserToResizeRows = False
        Me.dgUnidadesOrigen.BackgroundColor = System.Drawing.Color.White
        Me.dgUnidadesOrigen.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUnidadesOrigen.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNivelOrigen, Me.cNArticuloOrigen, Me.cTallaOrigen, Me.cColorOrigen, Me.cNNivelOrigen, Me.cCantidadValidadaOrigen, Me.cCantidadOrigen})
        Me.dgUnidadesOrigen.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgUnidadesOrigen.Location = New System.Drawing.Point(3, 84)
        Me.dgUnidadesOrigen.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dgUnidadesOrigen.MultiSelect = False
        Me.dgUnidadesOrigen.Name = "dgUnidadesOrigen"
        Me.dgUnidadesOrigen.RowHeadersVisible = False
        Me.dgUnidadesOrigen.RowHeadersWidth = 43
        Me.dgUnidadesOrigen.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgUnidadesOrigen.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgUnidadesOrigen.RowTemplate.Height = 50
        Me.dgUnidadesOrigen.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgUnidadesOrigen.Size = New System.Drawing.Size(494, 370)
        Me.dgUnidadesOrigen.TabIndex = 338
        '
        'gbDatosArticulo
        '
        Me.gbDatosArticulo.Controls.Add(Me.TableLayoutPanel2)
        Me.gbDatosArticulo.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbDatosArticulo.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDatosArticulo.Location = New System.Drawing.Point(0, 0)
        Me.gbDatosArticulo.Name = "gbDatosArticulo"
        Me.gbDatosArticulo.Size = New System.Drawing.Size(994, 104)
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
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(988, 84)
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
        Me.lbArticulo.Size = New System.Drawing.Size(514, 31)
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
        Me.lbProceso.Size = New System.Drawing.Size(614, 31)
        Me.lbProceso.TabIndex = 358
        Me.lbProceso.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbColor
        '
        Me.lbColor.BackColor = System.Drawing.Color.LightYellow
        Me.lbColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbColor.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbColor.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbColor.Location = New System.Drawing.Point(860, 6)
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
        Me.lbTalla.Location = New System.Drawing.Point(730, 6)
        Me.lbTalla.Margin = New System.Windows.Forms.Padding(2)
        Me.lbTalla.Name = "lbTalla"
        Me.lbTalla.Size = New System.Drawing.Size(126, 31)
        Me.lbTalla.TabIndex = 175
        Me.lbTalla.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgUnidadesOrigen)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Location = New System.Drawing.Point(0, 104)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(500, 457)
        Me.GroupBox1.TabIndex = 339
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Origen"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cbEnvaseOrigen)
        Me.Panel2.Controls.Add(Me.lbEnvase)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(3, 23)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(494, 61)
        Me.Panel2.TabIndex = 339
        Me.Panel2.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.dgUnidadesDestino)
        Me.GroupBox2.Controls.Add(Me.Panel3)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox2.Location = New System.Drawing.Point(500, 104)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(500, 457)
        Me.GroupBox2.TabIndex = 340
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Destino"
        '
        'dgUnidadesDestino
        '
        Me.dgUnidadesDestino.AllowUserToAddRows = False
        Me.dgUnidadesDestino.AllowUserToDeleteRows = False
        Me.dgUnidadesDestino.AllowUserToResizeRows = False
        Me.dgUnidadesDestino.BackgroundColor = System.Drawing.Color.White
        Me.dgUnidadesDestino.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgUnidadesDestino.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNivelDestino, Me.cNArticuloDestino, Me.cTallaDestino, Me.cColorDestino, Me.cNNivelDestino, Me.cCantidadDestino})
        Me.dgUnidadesDestino.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgUnidadesDestino.Location = New System.Drawing.Point(3, 84)
        Me.dgUnidadesDestino.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.dgUnidadesDestino.MultiSelect = False
        Me.dgUnidadesDestino.Name = "dgUnidadesDestino"
        Me.dgUnidadesDestino.RowHeadersVisible = False
        Me.dgUnidadesDestino.RowHeadersWidth = 43
        Me.dgUnidadesDestino.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgUnidadesDestino.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgUnidadesDestino.RowTemplate.Height = 50
        Me.dgUnidadesDestino.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgUnidadesDestino.Size = New System.Drawing.Size(494, 370)
        Me.dgUnidadesDestino.TabIndex = 338
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rbEliminarValidacion)
        Me.Panel3.Controls.Add(Me.rbCambioEstado)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 23)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(494, 61)
        Me.Panel3.TabIndex = 339
        '
        'rbEliminarValidacion
        '
        Me.rbEliminarValidacion.AutoSize = True
        Me.rbEliminarValidacion.Location = New System.Drawing.Point(20, 30)
        Me.rbEliminarValidacion.Name = "rbEliminarValidacion"
        Me.rbEliminarValidacion.Size = New System.Drawing.Size(183, 23)
        Me.rbEliminarValidacion.TabIndex = 1
        Me.rbEliminarValidacion.Text = "Eliminar Validación"
        Me.rbEliminarValidacion.UseVisualStyleBackColor = True
        '
        'rbCambioEstado
        '
        Me.rbCambioEstado.AutoSize = True
        Me.rbCambioEstado.Checked = True
        Me.rbCambioEstado.Location = New System.Drawing.Point(20, 4)
        Me.rbCambioEstado.Name = "rbCambioEstado"
        Me.rbCambioEstado.Size = New System.Drawing.Size(148, 23)
        Me.rbCambioEstado.TabIndex = 0
        Me.rbCambioEstado.TabStop = True
        Me.rbCambioEstado.Text = "Cambio Estado"
        Me.rbCambioEstado.UseVisualStyleBackColor = True
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "Nivel"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Almacén"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn2.HeaderText = "Pasillo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Visible = False
        Me.DataGridViewTextBoxColumn2.Width = 60
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn3.HeaderText = "Hilera"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        Me.DataGridViewTextBoxColumn3.Width = 60
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn4.HeaderText = "Altura"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 60
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "NNivel"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle10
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
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn6.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "Cantidad"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn7.HeaderText = "Ubicación Artículo"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Nivel"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn8.HeaderText = "Ubicación Artículos Base"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "NArticulo"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Visible = False
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn10.Visible = False
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.DataPropertyName = "NNivel"
        Me.DataGridViewTextBoxColumn12.HeaderText = "NNivel"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.ReadOnly = True
        Me.DataGridViewTextBoxColumn12.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DataGridViewTextBoxColumn13.DataPropertyName = "Cantidad"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn13.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.ReadOnly = True
        Me.DataGridViewTextBoxColumn13.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cNivelOrigen
        '
        Me.cNivelOrigen.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cNivelOrigen.DataPropertyName = "Nivel"
        Me.cNivelOrigen.HeaderText = "Estado"
        Me.cNivelOrigen.Name = "cNivelOrigen"
        Me.cNivelOrigen.ReadOnly = True
        Me.cNivelOrigen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cNArticuloOrigen
        '
        Me.cNArticuloOrigen.HeaderText = "NArticulo"
        Me.cNArticuloOrigen.Name = "cNArticuloOrigen"
        Me.cNArticuloOrigen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNArticuloOrigen.Visible = False
        '
        'cTallaOrigen
        '
        Me.cTallaOrigen.HeaderText = "Talla"
        Me.cTallaOrigen.Name = "cTallaOrigen"
        Me.cTallaOrigen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTallaOrigen.Visible = False
        '
        'cColorOrigen
        '
        Me.cColorOrigen.HeaderText = "Color"
        Me.cColorOrigen.Name = "cColorOrigen"
        Me.cColorOrigen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cColorOrigen.Visible = False
        '
        'cNNivelOrigen
        '
        Me.cNNivelOrigen.DataPropertyName = "NNivel"
        Me.cNNivelOrigen.HeaderText = "NNivel"
        Me.cNNivelOrigen.Name = "cNNivelOrigen"
        Me.cNNivelOrigen.ReadOnly = True
        Me.cNNivelOrigen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNNivelOrigen.Visible = False
        '
        'cCantidadValidadaOrigen
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadValidadaOrigen.DefaultCellStyle = DataGridViewCellStyle1
        Me.cCantidadValidadaOrigen.HeaderText = "Cant. Validada"
        Me.cCantidadValidadaOrigen.Name = "cCantidadValidadaOrigen"
        Me.cCantidadValidadaOrigen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cCantidadValidadaOrigen.Width = 107
        '
        'cCantidadOrigen
        '
        Me.cCantidadOrigen.DataPropertyName = "Cantidad"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadOrigen.DefaultCellStyle = DataGridViewCellStyle2
        Me.cCantidadOrigen.HeaderText = "Cant. Cambio"
        Me.cCantidadOrigen.Name = "cCantidadOrigen"
        Me.cCantidadOrigen.ReadOnly = True
        Me.cCantidadOrigen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cNivelDestino
        '
        Me.cNivelDestino.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cNivelDestino.DataPropertyName = "Nivel"
        Me.cNivelDestino.HeaderText = "Estado"
        Me.cNivelDestino.Name = "cNivelDestino"
        Me.cNivelDestino.ReadOnly = True
        Me.cNivelDestino.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cNArticuloDestino
        '
        Me.cNArticuloDestino.HeaderText = "NArticulo"
        Me.cNArticuloDestino.Name = "cNArticuloDestino"
        Me.cNArticuloDestino.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNArticuloDestino.Visible = False
        '
        'cTallaDestino
        '
        Me.cTallaDestino.HeaderText = "Talla"
        Me.cTallaDestino.Name = "cTallaDestino"
        Me.cTallaDestino.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTallaDestino.Visible = False
        '
        'cColorDestino
        '
        Me.cColorDestino.HeaderText = "Color"
        Me.cColorDestino.Name = "cColorDestino"
        Me.cColorDestino.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cColorDestino.Visible = False
        '
        'cNNivelDestino
        '
        Me.cNNivelDestino.DataPropertyName = "NNivel"
        Me.cNNivelDestino.HeaderText = "NNivel"
        Me.cNNivelDestino.Name = "cNNivelDestino"
        Me.cNNivelDestino.ReadOnly = True
        Me.cNNivelDestino.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNNivelDestino.Visible = False
        '
        'cCantidadDestino
        '
        Me.cCantidadDestino.DataPropertyName = "Cantidad"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidadDestino.DefaultCellStyle = DataGridViewCellStyle3
        Me.cCantidadDestino.HeaderText = "Cant. Cambio"
        Me.cCantidadDestino.Name = "cCantidadDestino"
        Me.cCantidadDestino.ReadOnly = True
        Me.cCantidadDestino.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dlgCambioEstadoUnidades
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(994, 630)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.gbDatosArticulo)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "dlgCambioEstadoUnidades"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cambio Estado Unidades"
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgUnidadesOrigen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbDatosArticulo.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.dgUnidadesDestino, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents cbEnvaseOrigen As System.Windows.Forms.ComboBox
    Friend WithEvents lbEnvase As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgUnidadesOrigen As System.Windows.Forms.DataGridView
    Friend WithEvents gbDatosArticulo As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lbArticulo As System.Windows.Forms.Label
    Friend WithEvents lbReferencia As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lbProceso As System.Windows.Forms.Label
    Friend WithEvents lbColor As System.Windows.Forms.Label
    Friend WithEvents lbTalla As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents dgUnidadesDestino As System.Windows.Forms.DataGridView
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rbEliminarValidacion As System.Windows.Forms.RadioButton
    Friend WithEvents rbCambioEstado As System.Windows.Forms.RadioButton
    Friend WithEvents cNivelOrigen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNArticuloOrigen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTallaOrigen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColorOrigen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNNivelOrigen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadValidadaOrigen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadOrigen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNivelDestino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNArticuloDestino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTallaDestino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColorDestino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNNivelDestino As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidadDestino As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
