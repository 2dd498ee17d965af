<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgValidacionOperario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgValidacionOperario))
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.dgProcesos = New System.Windows.Forms.DataGridView()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbOperario = New System.Windows.Forms.Label()
        Me.tmrLectorCodigosBarras = New System.Windows.Forms.Timer(Me.components)
        Me.btnSeleccionarTodos = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lbAccion = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.rbTareas = New System.Windows.Forms.RadioButton()
        Me.rbOrdenes = New System.Windows.Forms.RadioButton()
        Me.dgSeleccionProcesos = New System.Windows.Forms.DataGridView()
        Me.cNProceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProceso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pOrdenes = New System.Windows.Forms.Panel()
        Me.pTareas = New System.Windows.Forms.Panel()
        Me.dgTareas = New System.Windows.Forms.DataGridView()
        Me.cSeleccion2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cNTarea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cDescripcionTarea = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
        Me.cSeleccion = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.cOrden = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cArticulo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cColor = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cTalla = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cIDLinea = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cProceso2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNProceso2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgProcesos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.dgSeleccionProcesos, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pOrdenes.SuspendLayout()
        Me.pTareas.SuspendLayout()
        CType(Me.dgTareas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCancelar
        '
        Me.btnCancelar.BackColor = System.Drawing.Color.Transparent
        Me.btnCancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancelar.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancelar.ForeColor = System.Drawing.Color.Black
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(899, 5)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(116, 46)
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = False
        '
        'btnAceptar
        '
        Me.btnAceptar.BackColor = System.Drawing.Color.Transparent
        Me.btnAceptar.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAceptar.ForeColor = System.Drawing.Color.Black
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(777, 5)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(116, 46)
        Me.btnAceptar.TabIndex = 5
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = False
        '
        'dgProcesos
        '
        Me.dgProcesos.AllowUserToAddRows = False
        Me.dgProcesos.AllowUserToDeleteRows = False
        Me.dgProcesos.AllowUserToResizeColumns = False
        Me.dgProcesos.AllowUserToResizeRows = False
        Me.dgProcesos.BackgroundColor = System.Drawing.Color.White
        Me.dgProcesos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgProcesos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cSeleccion, Me.cOrden, Me.cArticulo, Me.cColor, Me.cTalla, Me.cIDLinea, Me.cProceso2, Me.cNProceso2})
        Me.dgProcesos.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgProcesos.Location = New System.Drawing.Point(220, 0)
        Me.dgProcesos.MultiSelect = False
        Me.dgProcesos.Name = "dgProcesos"
        Me.dgProcesos.ReadOnly = True
        Me.dgProcesos.RowHeadersVisible = False
        Me.dgProcesos.RowHeadersWidth = 43
        Me.dgProcesos.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgProcesos.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgProcesos.RowTemplate.Height = 30
        Me.dgProcesos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgProcesos.Size = New System.Drawing.Size(798, 153)
        Me.dgProcesos.TabIndex = 151
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbOperario)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(0, 67)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1018, 56)
        Me.GroupBox1.TabIndex = 315
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Operario"
        '
        'lbOperario
        '
        Me.lbOperario.BackColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.lbOperario.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbOperario.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbOperario.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbOperario.Location = New System.Drawing.Point(3, 23)
        Me.lbOperario.Name = "lbOperario"
        Me.lbOperario.Size = New System.Drawing.Size(1012, 31)
        Me.lbOperario.TabIndex = 4
        Me.lbOperario.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tmrLectorCodigosBarras
        '
        '
        'btnSeleccionarTodos
        '
        Me.btnSeleccionarTodos.BackColor = System.Drawing.Color.Transparent
        Me.btnSeleccionarTodos.Font = New System.Drawing.Font("Tahoma", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSeleccionarTodos.ForeColor = System.Drawing.Color.Black
        Me.btnSeleccionarTodos.Image = CType(resources.GetObject("btnSeleccionarTodos.Image"), System.Drawing.Image)
        Me.btnSeleccionarTodos.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSeleccionarTodos.Location = New System.Drawing.Point(3, 6)
        Me.btnSeleccionarTodos.Name = "btnSeleccionarTodos"
        Me.btnSeleccionarTodos.Size = New System.Drawing.Size(176, 46)
        Me.btnSeleccionarTodos.TabIndex = 317
        Me.btnSeleccionarTodos.Text = "Seleccionar Todos"
        Me.btnSeleccionarTodos.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSeleccionarTodos.UseVisualStyleBackColor = False
        Me.btnSeleccionarTodos.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lbAccion)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1018, 67)
        Me.Panel1.TabIndex = 318
        '
        'lbAccion
        '
        Me.lbAccion.BackColor = System.Drawing.Color.LightGreen
        Me.lbAccion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lbAccion.Font = New System.Drawing.Font("Tahoma", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbAccion.Location = New System.Drawing.Point(0, 0)
        Me.lbAccion.Name = "lbAccion"
        Me.lbAccion.Size = New System.Drawing.Size(1016, 65)
        Me.lbAccion.TabIndex = 0
        Me.lbAccion.Text = "ENTRADA OPERARIO"
        Me.lbAccion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnSeleccionarTodos)
        Me.Panel2.Controls.Add(Me.btnAceptar)
        Me.Panel2.Controls.Add(Me.btnCancelar)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 524)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1018, 57)
        Me.Panel2.TabIndex = 319
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.rbTareas)
        Me.Panel3.Controls.Add(Me.rbOrdenes)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 123)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(1018, 69)
        Me.Panel3.TabIndex = 320
        '
        'rbTareas
        '
        Me.rbTareas.AutoSize = True
        Me.rbTareas.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTareas.Location = New System.Drawing.Point(32, 38)
        Me.rbTareas.Name = "rbTareas"
        Me.rbTareas.Size = New System.Drawing.Size(94, 23)
        Me.rbTareas.TabIndex = 1
        Me.rbTareas.Text = "TAREAS"
        Me.rbTareas.UseVisualStyleBackColor = True
        '
        'rbOrdenes
        '
        Me.rbOrdenes.AutoSize = True
        Me.rbOrdenes.Checked = True
        Me.rbOrdenes.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbOrdenes.Location = New System.Drawing.Point(32, 8)
        Me.rbOrdenes.Name = "rbOrdenes"
        Me.rbOrdenes.Size = New System.Drawing.Size(249, 23)
        Me.rbOrdenes.TabIndex = 0
        Me.rbOrdenes.TabStop = True
        Me.rbOrdenes.Text = "ÓRDENES DE PRODUCCIÓN"
        Me.rbOrdenes.UseVisualStyleBackColor = True
        '
        'dgSeleccionProcesos
        '
        Me.dgSeleccionProcesos.AllowUserToAddRows = False
        Me.dgSeleccionProcesos.AllowUserToDeleteRows = False
        Me.dgSeleccionProcesos.AllowUserToResizeColumns = False
        Me.dgSeleccionProcesos.AllowUserToResizeRows = False
        Me.dgSeleccionProcesos.BackgroundColor = System.Drawing.Color.White
        Me.dgSeleccionProcesos.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSeleccionProcesos.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNProceso, Me.cProceso})
        Me.dgSeleccionProcesos.Dock = System.Windows.Forms.DockStyle.Left
        Me.dgSeleccionProcesos.Location = New System.Drawing.Point(0, 0)
        Me.dgSeleccionProcesos.MultiSelect = False
        Me.dgSeleccionProcesos.Name = "dgSeleccionProcesos"
        Me.dgSeleccionProcesos.ReadOnly = True
        Me.dgSeleccionProcesos.RowHeadersVisible = False
        Me.dgSeleccionProcesos.RowHeadersWidth = 43
        Me.dgSeleccionProcesos.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgSeleccionProcesos.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgSeleccionProcesos.RowTemplate.Height = 30
        Me.dgSeleccionProcesos.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgSeleccionProcesos.Size = New System.Drawing.Size(220, 153)
        Me.dgSeleccionProcesos.TabIndex = 316
        '
        'cNProceso
        '
        Me.cNProceso.DataPropertyName = "NProceso"
        Me.cNProceso.HeaderText = "NProceso"
        Me.cNProceso.Name = "cNProceso"
        Me.cNProceso.ReadOnly = True
        Me.cNProceso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNProceso.Visible = False
        '
        'cProceso
        '
        Me.cProceso.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cProceso.DataPropertyName = "Proceso"
        Me.cProceso.HeaderText = "Proceso"
        Me.cProceso.Name = "cProceso"
        Me.cProceso.ReadOnly = True
        Me.cProceso.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'pOrdenes
        '
        Me.pOrdenes.Controls.Add(Me.dgProcesos)
        Me.pOrdenes.Controls.Add(Me.dgSeleccionProcesos)
        Me.pOrdenes.Location = New System.Drawing.Point(3, 198)
        Me.pOrdenes.Name = "pOrdenes"
        Me.pOrdenes.Size = New System.Drawing.Size(1018, 153)
        Me.pOrdenes.TabIndex = 321
        Me.pOrdenes.Visible = False
        '
        'pTareas
        '
        Me.pTareas.Controls.Add(Me.dgTareas)
        Me.pTareas.Location = New System.Drawing.Point(13, 358)
        Me.pTareas.Name = "pTareas"
        Me.pTareas.Size = New System.Drawing.Size(962, 142)
        Me.pTareas.TabIndex = 322
        Me.pTareas.Visible = False
        '
        'dgTareas
        '
        Me.dgTareas.AllowUserToAddRows = False
        Me.dgTareas.AllowUserToDeleteRows = False
        Me.dgTareas.AllowUserToResizeColumns = False
        Me.dgTareas.AllowUserToResizeRows = False
        Me.dgTareas.BackgroundColor = System.Drawing.Color.White
        Me.dgTareas.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgTareas.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cSeleccion2, Me.cNTarea, Me.cDescripcionTarea})
        Me.dgTareas.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgTareas.Location = New System.Drawing.Point(0, 0)
        Me.dgTareas.MultiSelect = False
        Me.dgTareas.Name = "dgTareas"
        Me.dgTareas.ReadOnly = True
        Me.dgTareas.RowHeadersVisible = False
        Me.dgTareas.RowHeadersWidth = 43
        Me.dgTareas.RowTemplate.DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgTareas.RowTemplate.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgTareas.RowTemplate.Height = 30
        Me.dgTareas.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgTareas.Size = New System.Drawing.Size(962, 142)
        Me.dgTareas.TabIndex = 152
        '
        'cSeleccion2
        '
        Me.cSeleccion2.HeaderText = ""
        Me.cSeleccion2.Name = "cSeleccion2"
        Me.cSeleccion2.ReadOnly = True
        Me.cSeleccion2.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cSeleccion2.Visible = False
        Me.cSeleccion2.Width = 50
        '
        'cNTarea
        '
        Me.cNTarea.DataPropertyName = "NTarea"
        Me.cNTarea.HeaderText = "Nº Tarea"
        Me.cNTarea.Name = "cNTarea"
        Me.cNTarea.ReadOnly = True
        Me.cNTarea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cDescripcionTarea
        '
        Me.cDescripcionTarea.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cDescripcionTarea.DataPropertyName = "Descripcion"
        Me.cDescripcionTarea.HeaderText = "Descripción"
        Me.cDescripcionTarea.Name = "cDescripcionTarea"
        Me.cDescripcionTarea.ReadOnly = True
        Me.cDescripcionTarea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.DataPropertyName = "NOrden"
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Orden"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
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
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn3.Width = 120
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.DataPropertyName = "Talla"
        Me.DataGridViewTextBoxColumn4.HeaderText = "Talla"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn4.Width = 120
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn5.DataPropertyName = "Proceso"
        Me.DataGridViewTextBoxColumn5.HeaderText = "Proceso"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn5.Visible = False
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.DataPropertyName = "IDLinea"
        Me.DataGridViewTextBoxColumn6.HeaderText = "IDLinea"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Visible = False
        Me.DataGridViewTextBoxColumn6.Width = 217
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn7.DataPropertyName = "NProceso"
        Me.DataGridViewTextBoxColumn7.HeaderText = "NProceso"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.ReadOnly = True
        Me.DataGridViewTextBoxColumn7.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn7.Visible = False
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn8.DataPropertyName = "Proceso"
        Me.DataGridViewTextBoxColumn8.HeaderText = "Validación"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn9.DataPropertyName = "Proceso"
        Me.DataGridViewTextBoxColumn9.HeaderText = "Proceso"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.ReadOnly = True
        Me.DataGridViewTextBoxColumn9.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.DataPropertyName = "NTarea"
        Me.DataGridViewTextBoxColumn10.HeaderText = "Nº Tarea"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.ReadOnly = True
        Me.DataGridViewTextBoxColumn10.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn11.DataPropertyName = "Descripcion"
        Me.DataGridViewTextBoxColumn11.HeaderText = "Descripción"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.ReadOnly = True
        Me.DataGridViewTextBoxColumn11.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cSeleccion
        '
        Me.cSeleccion.HeaderText = ""
        Me.cSeleccion.Name = "cSeleccion"
        Me.cSeleccion.ReadOnly = True
        Me.cSeleccion.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.cSeleccion.Visible = False
        Me.cSeleccion.Width = 50
        '
        'cOrden
        '
        Me.cOrden.DataPropertyName = "NOrden"
        Me.cOrden.HeaderText = "Nº Orden"
        Me.cOrden.Name = "cOrden"
        Me.cOrden.ReadOnly = True
        Me.cOrden.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cArticulo
        '
        Me.cArticulo.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.cArticulo.DataPropertyName = "Articulo"
        Me.cArticulo.HeaderText = "Artículo"
        Me.cArticulo.Name = "cArticulo"
        Me.cArticulo.ReadOnly = True
        Me.cArticulo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'cColor
        '
        Me.cColor.DataPropertyName = "Color"
        Me.cColor.HeaderText = "Color"
        Me.cColor.Name = "cColor"
        Me.cColor.ReadOnly = True
        Me.cColor.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cColor.Width = 120
        '
        'cTalla
        '
        Me.cTalla.DataPropertyName = "Talla"
        Me.cTalla.HeaderText = "Talla"
        Me.cTalla.Name = "cTalla"
        Me.cTalla.ReadOnly = True
        Me.cTalla.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cTalla.Width = 120
        '
        'cIDLinea
        '
        Me.cIDLinea.DataPropertyName = "IDLineaArticulo"
        Me.cIDLinea.HeaderText = "IDLinea"
        Me.cIDLinea.Name = "cIDLinea"
        Me.cIDLinea.ReadOnly = True
        Me.cIDLinea.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cIDLinea.Visible = False
        '
        'cProceso2
        '
        Me.cProceso2.DataPropertyName = "Proceso"
        Me.cProceso2.HeaderText = "Proceso"
        Me.cProceso2.Name = "cProceso2"
        Me.cProceso2.ReadOnly = True
        Me.cProceso2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cProceso2.Visible = False
        Me.cProceso2.Width = 217
        '
        'cNProceso2
        '
        Me.cNProceso2.DataPropertyName = "NProceso"
        Me.cNProceso2.HeaderText = "NProceso"
        Me.cNProceso2.Name = "cNProceso2"
        Me.cNProceso2.ReadOnly = True
        Me.cNProceso2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.cNProceso2.Visible = False
        '
        'dlgValidacionOperario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 19.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(1018, 581)
        Me.ControlBox = False
        Me.Controls.Add(Me.pTareas)
        Me.Controls.Add(Me.pOrdenes)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel2)
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "dlgValidacionOperario"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Validación Operario"
        CType(Me.dgProcesos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dgSeleccionProcesos, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pOrdenes.ResumeLayout(False)
        Me.pTareas.ResumeLayout(False)
        CType(Me.dgTareas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents dgProcesos As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbOperario As System.Windows.Forms.Label
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tmrLectorCodigosBarras As System.Windows.Forms.Timer
    Friend WithEvents btnSeleccionarTodos As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lbAccion As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents rbTareas As System.Windows.Forms.RadioButton
    Friend WithEvents rbOrdenes As System.Windows.Forms.RadioButton
    Friend WithEvents cProceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNProceso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dgSeleccionProcesos As System.Windows.Forms.DataGridView
    Friend WithEvents pOrdenes As System.Windows.Forms.Panel
    Friend WithEvents pTareas As System.Windows.Forms.Panel
    Friend WithEvents dgTareas As System.Windows.Forms.DataGridView
    Friend WithEvents cSeleccion2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cNTarea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cDescripcionTarea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cSeleccion As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents cOrden As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cArticulo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cColor As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cTalla As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cIDLinea As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cProceso2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNProceso2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
