<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgControlMaquinas
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgControlMaquinas))
        Me.btnCerrar = New System.Windows.Forms.Button()
        Me.cbMaquinas = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.pMaquinas = New System.Windows.Forms.Panel()
        Me.pControlParos = New System.Windows.Forms.Panel()
        Me.btnMotivosParo = New System.Windows.Forms.Button()
        Me.lbParosPendientes = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbEstado = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cbProcesos = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnAbrirProceso = New System.Windows.Forms.Button()
        Me.btnImprimirAsignacion = New System.Windows.Forms.Button()
        Me.btnUnidadesEnvase = New System.Windows.Forms.Button()
        Me.btnCambioEstadoProceso = New System.Windows.Forms.Button()
        Me.btnCambioMaquina = New System.Windows.Forms.Button()
        Me.btnDisminuirPrioridad = New System.Windows.Forms.Button()
        Me.btnAumentarPrioridad = New System.Windows.Forms.Button()
        Me.dgLineasPedidos = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.tmrMaquinas = New System.Windows.Forms.Timer(Me.components)
        Me.cIdLinea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNOrden = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cReferencia = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cEspecificarUnidadesMolde = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        Me.pMaquinas.SuspendLayout()
        Me.pControlParos.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgLineasPedidos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCerrar
        '
        Me.btnCerrar.BackColor = System.Drawing.Color.Transparent
        Me.btnCerrar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCerrar.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCerrar.ForeColor = System.Drawing.Color.Black
        Me.btnCerrar.Image = CType(resources.GetObject("btnCerrar.Image"), System.Drawing.Image)
        Me.btnCerrar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCerrar.Location = New System.Drawing.Point(720, 411)
        Me.btnCerrar.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.btnCerrar.Name = "btnCerrar"
        Me.btnCerrar.Size = New System.Drawing.Size(123, 46)
        Me.btnCerrar.TabIndex = 6
        Me.btnCerrar.Text = "Cerrar"
        Me.btnCerrar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCerrar.UseVisualStyleBackColor = False
        '
        'cbMaquinas
        '
        Me.cbMaquinas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMaquinas.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbMaquinas.FormattingEnabled = True
        Me.cbMaquinas.Location = New System.Drawing.Point(122, 66)
        Me.cbMaquinas.Name = "cbMaquinas"
        Me.cbMaquinas.Size = New System.Drawing.Size(591, 33)
        Me.cbMaquinas.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.pMaquinas)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cbProcesos)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cbMaquinas)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(847, 153)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'pMaquinas
        '
        Me.pMaquinas.Controls.Add(Me.pControlParos)
        Me.pMaquinas.Controls.Add(Me.lbEstado)
        Me.pMaquinas.Controls.Add(Me.Label3)
        Me.pMaquinas.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pMaquinas.Location = New System.Drawing.Point(3, 102)
        Me.pMaquinas.Name = "pMaquinas"
        Me.pMaquinas.Size = New System.Drawing.Size(841, 48)
        Me.pMaquinas.TabIndex = 336
        Me.pMaquinas.Visible = False
        '
        'pControlParos
        '
        Me.pControlParos.Controls.Add(Me.btnMotivosParo)
        Me.pControlParos.Controls.Add(Me.lbParosPendientes)
        Me.pControlParos.Controls.Add(Me.Label4)
        Me.pControlParos.Location = New System.Drawing.Point(296, 1)
        Me.pControlParos.Name = "pControlParos"
        Me.pControlParos.Size = New System.Drawing.Size(414, 44)
        Me.pControlParos.TabIndex = 338
        Me.pControlParos.Visible = False
        '
        'btnMotivosParo
        '
        Me.btnMotivosParo.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMotivosParo.Image = CType(resources.GetObject("btnMotivosParo.Image"), System.Drawing.Image)
        Me.btnMotivosParo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnMotivosParo.Location = New System.Drawing.Point(268, 2)
        Me.btnMotivosParo.Name = "btnMotivosParo"
        Me.btnMotivosParo.Size = New System.Drawing.Size(146, 40)
        Me.btnMotivosParo.TabIndex = 337
        Me.btnMotivosParo.Text = "Motivos Paro"
        Me.btnMotivosParo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnMotivosParo.UseVisualStyleBackColor = True
        '
        'lbParosPendientes
        '
        Me.lbParosPendientes.BackColor = System.Drawing.Color.LightGreen
        Me.lbParosPendientes.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbParosPendientes.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbParosPendientes.Location = New System.Drawing.Point(185, 6)
        Me.lbParosPendientes.Margin = New System.Windows.Forms.Padding(2, 2, 2, 6)
        Me.lbParosPendientes.Name = "lbParosPendientes"
        Me.lbParosPendientes.Size = New System.Drawing.Size(77, 32)
        Me.lbParosPendientes.TabIndex = 336
        Me.lbParosPendientes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(181, 29)
        Me.Label4.TabIndex = 335
        Me.Label4.Text = "Paros Pendientes:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbEstado
        '
        Me.lbEstado.BackColor = System.Drawing.Color.LightGreen
        Me.lbEstado.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbEstado.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbEstado.Location = New System.Drawing.Point(119, 7)
        Me.lbEstado.Margin = New System.Windows.Forms.Padding(2, 2, 2, 6)
        Me.lbEstado.Name = "lbEstado"
        Me.lbEstado.Size = New System.Drawing.Size(172, 32)
        Me.lbEstado.TabIndex = 334
        Me.lbEstado.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(28, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 29)
        Me.Label3.TabIndex = 180
        Me.Label3.Text = "Estado:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 67)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(107, 29)
        Me.Label1.TabIndex = 179
        Me.Label1.Text = "Máquina:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbProcesos
        '
        Me.cbProcesos.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbProcesos.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbProcesos.FormattingEnabled = True
        Me.cbProcesos.Location = New System.Drawing.Point(122, 26)
        Me.cbProcesos.Name = "cbProcesos"
        Me.cbProcesos.Size = New System.Drawing.Size(591, 33)
        Me.cbProcesos.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 27)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(107, 29)
        Me.Label2.TabIndex = 178
        Me.Label2.Text = "Proceso:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnAbrirProceso)
        Me.Panel1.Controls.Add(Me.btnImprimirAsignacion)
        Me.Panel1.Controls.Add(Me.btnUnidadesEnvase)
        Me.Panel1.Controls.Add(Me.btnCambioEstadoProceso)
        Me.Panel1.Controls.Add(Me.btnCerrar)
        Me.Panel1.Controls.Add(Me.btnCambioMaquina)
        Me.Panel1.Controls.Add(Me.btnDisminuirPrioridad)
        Me.Panel1.Controls.Add(Me.btnAumentarPrioridad)
        Me.Panel1.Controls.Add(Me.dgLineasPedidos)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(0, 153)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(847, 462)
        Me.Panel1.TabIndex = 178
        '
        'btnAbrirProceso
        '
        Me.btnAbrirProceso.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAbrirProceso.Image = CType(resources.GetObject("btnAbrirProceso.Image"), System.Drawing.Image)
        Me.btnAbrirProceso.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAbrirProceso.Location = New System.Drawing.Point(720, 156)
        Me.btnAbrirProceso.Name = "btnAbrirProceso"
        Me.btnAbrirProceso.Size = New System.Drawing.Size(122, 46)
        Me.btnAbrirProceso.TabIndex = 324
        Me.btnAbrirProceso.Text = "                 Ver       Proceso"
        Me.btnAbrirProceso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAbrirProceso.UseVisualStyleBackColor = True
        '
        'btnImprimirAsignacion
        '
        Me.btnImprimirAsignacion.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimirAsignacion.Image = CType(resources.GetObject("btnImprimirAsignacion.Image"), System.Drawing.Image)
        Me.btnImprimirAsignacion.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnImprimirAsignacion.Location = New System.Drawing.Point(719, 312)
        Me.btnImprimirAsignacion.Name = "btnImprimirAsignacion"
        Me.btnImprimirAsignacion.Size = New System.Drawing.Size(123, 46)
        Me.btnImprimirAsignacion.TabIndex = 323
        Me.btnImprimirAsignacion.Text = "Imprimir     Asignac."
        Me.btnImprimirAsignacion.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnImprimirAsignacion.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnImprimirAsignacion.UseVisualStyleBackColor = True
        Me.btnImprimirAsignacion.Visible = False
        '
        'btnUnidadesEnvase
        '
        Me.btnUnidadesEnvase.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnidadesEnvase.Image = CType(resources.GetObject("btnUnidadesEnvase.Image"), System.Drawing.Image)
        Me.btnUnidadesEnvase.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUnidadesEnvase.Location = New System.Drawing.Point(719, 52)
        Me.btnUnidadesEnvase.Name = "btnUnidadesEnvase"
        Me.btnUnidadesEnvase.Size = New System.Drawing.Size(123, 46)
        Me.btnUnidadesEnvase.TabIndex = 322
        Me.btnUnidadesEnvase.Text = "Unidades/ Envase"
        Me.btnUnidadesEnvase.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnUnidadesEnvase.UseVisualStyleBackColor = True
        '
        'btnCambioEstadoProceso
        '
        Me.btnCambioEstadoProceso.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioEstadoProceso.Image = CType(resources.GetObject("btnCambioEstadoProceso.Image"), System.Drawing.Image)
        Me.btnCambioEstadoProceso.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambioEstadoProceso.Location = New System.Drawing.Point(719, 104)
        Me.btnCambioEstadoProceso.Name = "btnCambioEstadoProceso"
        Me.btnCambioEstadoProceso.Size = New System.Drawing.Size(123, 46)
        Me.btnCambioEstadoProceso.TabIndex = 321
        Me.btnCambioEstadoProceso.Text = "Cambio Estado"
        Me.btnCambioEstadoProceso.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCambioEstadoProceso.UseVisualStyleBackColor = True
        '
        'btnCambioMaquina
        '
        Me.btnCambioMaquina.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCambioMaquina.Image = CType(resources.GetObject("btnCambioMaquina.Image"), System.Drawing.Image)
        Me.btnCambioMaquina.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCambioMaquina.Location = New System.Drawing.Point(719, 0)
        Me.btnCambioMaquina.Name = "btnCambioMaquina"
        Me.btnCambioMaquina.Size = New System.Drawing.Size(123, 46)
        Me.btnCambioMaquina.TabIndex = 320
        Me.btnCambioMaquina.Text = "Cambio Máquina"
        Me.btnCambioMaquina.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCambioMaquina.UseVisualStyleBackColor = True
        '
        'btnDisminuirPrioridad
        '
        Me.btnDisminuirPrioridad.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDisminuirPrioridad.Image = CType(resources.GetObject("btnDisminuirPrioridad.Image"), System.Drawing.Image)
        Me.btnDisminuirPrioridad.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDisminuirPrioridad.Location = New System.Drawing.Point(719, 260)
        Me.btnDisminuirPrioridad.Name = "btnDisminuirPrioridad"
        Me.btnDisminuirPrioridad.Size = New System.Drawing.Size(123, 46)
        Me.btnDisminuirPrioridad.TabIndex = 182
        Me.btnDisminuirPrioridad.Text = "Disminuir Prioridad"
        Me.btnDisminuirPrioridad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnDisminuirPrioridad.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnDisminuirPrioridad.UseVisualStyleBackColor = True
        Me.btnDisminuirPrioridad.Visible = False
        '
        'btnAumentarPrioridad
        '
        Me.btnAumentarPrioridad.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAumentarPrioridad.Image = CType(resources.GetObject("btnAumentarPrioridad.Image"), System.Drawing.Image)
        Me.btnAumentarPrioridad.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAumentarPrioridad.Location = New System.Drawing.Point(719, 208)
        Me.btnAumentarPrioridad.Name = "btnAumentarPrioridad"
        Me.btnAumentarPrioridad.Size = New System.Drawing.Size(123, 46)
        Me.btnAumentarPrioridad.TabIndex = 181
        Me.btnAumentarPrioridad.Text = "Aumentar Prioridad"
        Me.btnAumentarPrioridad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAumentarPrioridad.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAumentarPrioridad.UseVisualStyleBackColor = True
        Me.btnAumentarPrioridad.Visible = False
        '
        'dgLineasPedidos
        '
        Me.dgLineasPedidos.AllowUserToAddRows = False
        Me.dgLineasPedidos.AllowUserToDeleteRows = False
        Me.dgLineasPedidos.AllowUserToResizeColumns = False
        Me.dgLineasPedidos.AllowUserToResizeRows = False
        Me.dgLineasPedidos.BackgroundColor = System.Drawing.Color.White
        Me.dgLineasPedidos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgLineasPedidos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cIdLinea, Me.cNOrden, Me.cReferencia, Me.cArticulo, Me.cColor, Me.cTalla, Me.cEspecificarUnidadesMolde})
        Me.dgLineasPedidos.Dock = System.Windows.Forms.DockStyle.Left
        Me.dgLineasPedidos.Location = New System.Drawing.Point(0, 0)
        Me.dgLineasPedidos.MultiSelect = False
        Me.dgLineasPedidos.Name = "dgLineasPedidos"
        Me.dgLineasPedidos.RowHeadersVisible = False
        Me.dgLineasPedidos.RowHeadersWidth = 43
        Me.dgLineasPedidos.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgLineasPedidos.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgLineasPedidos.RowTemplate.Height = 30
        Me.dgLineasPedidos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgLineasPedidos.Size = New System.Drawing.Size(713, 462)
        Me.dgLineasPedidos.TabIndex = 0
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NOrden"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Orden"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.DataPropertyName = "Articulo"
        Me.DataGridViewTextBoxColumn2.HeaderText = "Artículo"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.DataPropertyName = "Color"
        Me.DataGridViewTextBoxColumn3.HeaderText = "Color"
        Me.DataGridViewTextBoxColumn3.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 92
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Talla"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn4.MaxInputLength = 100
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Proceso"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Proceso"
        Me.DataGridViewTextBoxColumn5.MaxInputLength = 20
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "IDLinea"
        Me.DataGridViewTextBoxColumn6.HeaderText = "IDLinea"
        Me.DataGridViewTextBoxColumn6.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Visible = False
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "NProceso"
        Me.DataGridViewTextBoxColumn7.HeaderText = "NProceso"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Validación"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        '
        'tmrMaquinas
        '
        Me.tmrMaquinas.Interval = 1000
        '
        'cIdLinea
        '
        Me.cIdLinea.DataPropertyName = "IDLineaArticulo"
        Me.cIdLinea.HeaderText = "IDLinea"
        Me.cIdLinea.Name = "cIdLinea"
        Me.cIdLinea.ReadOnly = True
        Me.cIdLinea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cIdLinea.Visible = False
        '
        'cNOrden
        '
        Me.cNOrden.DataPropertyName = "NOrden"
        Me.cNOrden.HeaderText = "Orden"
        Me.cNOrden.Name = "cNOrden"
        Me.cNOrden.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNOrden.Width = 75
        '
        'cReferencia
        '
        Me.cReferencia.DataPropertyName = "Referencia"
        Me.cReferencia.HeaderText = "Referencia"
        Me.cReferencia.MaxInputLength = 50
        Me.cReferencia.Name = "cReferencia"
        Me.cReferencia.ReadOnly = True
        Me.cReferencia.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cReferencia.Width = 92
        '
        'cArticulo
        '
        Me.cArticulo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cArticulo.DataPropertyName = "Articulo"
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.MaxInputLength = 100
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.ReadOnly = True
        Me.cArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cColor
        '
        Me.cColor.DataPropertyName = "Color"
        Me.cColor.HeaderText = "Color"
        Me.cColor.MaxInputLength = 20
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        Me.cColor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cTalla
        '
        Me.cTalla.DataPropertyName = "Talla"
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.MaxInputLength = 10
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cEspecificarUnidadesMolde
        '
        Me.cEspecificarUnidadesMolde.DataPropertyName = "EspecificarUnidadesMolde"
        Me.cEspecificarUnidadesMolde.HeaderText = "Especificar Unidades Molde"
        Me.cEspecificarUnidadesMolde.Name = "cEspecificarUnidadesMolde"
        Me.cEspecificarUnidadesMolde.Visible = False
        '
        'dlgControlMaquinas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(13.0!, 29.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(847, 615)
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Font = New System.Drawing.Font("Tahoma", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "dlgControlMaquinas"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Prioridad de Pedidos por Máquina"
        Me.GroupBox1.ResumeLayout(False)
        Me.pMaquinas.ResumeLayout(False)
        Me.pControlParos.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgLineasPedidos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCerrar As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cbMaquinas As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgLineasPedidos As System.Windows.Forms.DataGridView
    Friend WithEvents cbProcesos As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnDisminuirPrioridad As System.Windows.Forms.Button
    Friend WithEvents btnAumentarPrioridad As System.Windows.Forms.Button
    Friend WithEvents btnCambioMaquina As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnCambioEstadoProceso As System.Windows.Forms.Button
    Friend WithEvents btnUnidadesEnvase As System.Windows.Forms.Button
    Friend WithEvents btnImprimirAsignacion As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pMaquinas As System.Windows.Forms.Panel
    Friend WithEvents btnMotivosParo As System.Windows.Forms.Button
    Friend WithEvents lbParosPendientes As System.Windows.Forms.Label
    Friend WithEvents lbEstado As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents btnAbrirProceso As System.Windows.Forms.Button
    Friend WithEvents tmrMaquinas As System.Windows.Forms.Timer
    Friend WithEvents pControlParos As System.Windows.Forms.Panel
    Friend WithEvents cIdLinea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNOrden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cReferencia As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cEspecificarUnidadesMolde As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
