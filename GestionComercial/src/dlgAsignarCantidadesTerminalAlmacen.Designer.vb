<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgAsignarCantidadesTerminalAlmacen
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgAsignarCantidadesTerminalAlmacen))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.gbTallas = New System.Windows.Forms.GroupBox()
        Me.btnCargarUbicacionesArticulo = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lbCantidadAsignada = New System.Windows.Forms.Label()
        Me.btnEliminar = New System.Windows.Forms.Button()
        Me.btnAñadir = New System.Windows.Forms.Button()
        Me.dgUbicaciones = New System.Windows.Forms.DataGridView()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lbArticulo = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lbTalla = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lbColor = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lbNMedida = New System.Windows.Forms.Label()
        Me.PanelTallaColor = New System.Windows.Forms.Panel()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNAlmacen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNomAlmacen = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cPasillo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cHilera = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cAltura = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cStock = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cCantidad = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cNMedida = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.cBloqueo = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.gbTallas.SuspendLayout()
        CType(Me.dgUbicaciones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelTallaColor.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbTallas
        '
        Me.gbTallas.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbTallas.Controls.Add(Me.btnCargarUbicacionesArticulo)
        Me.gbTallas.Controls.Add(Me.Label4)
        Me.gbTallas.Controls.Add(Me.lbCantidadAsignada)
        Me.gbTallas.Controls.Add(Me.btnEliminar)
        Me.gbTallas.Controls.Add(Me.btnAñadir)
        Me.gbTallas.Controls.Add(Me.dgUbicaciones)
        Me.gbTallas.Location = New System.Drawing.Point(13, 84)
        Me.gbTallas.Margin = New System.Windows.Forms.Padding(4)
        Me.gbTallas.Name = "gbTallas"
        Me.gbTallas.Padding = New System.Windows.Forms.Padding(4)
        Me.gbTallas.Size = New System.Drawing.Size(926, 342)
        Me.gbTallas.TabIndex = 0
        Me.gbTallas.TabStop = False
        '
        'btnCargarUbicacionesArticulo
        '
        Me.btnCargarUbicacionesArticulo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCargarUbicacionesArticulo.BackColor = System.Drawing.Color.White
        Me.btnCargarUbicacionesArticulo.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCargarUbicacionesArticulo.ForeColor = System.Drawing.Color.Green
        Me.btnCargarUbicacionesArticulo.Image = CType(resources.GetObject("btnCargarUbicacionesArticulo.Image"), System.Drawing.Image)
        Me.btnCargarUbicacionesArticulo.Location = New System.Drawing.Point(847, 26)
        Me.btnCargarUbicacionesArticulo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCargarUbicacionesArticulo.Name = "btnCargarUbicacionesArticulo"
        Me.btnCargarUbicacionesArticulo.Size = New System.Drawing.Size(70, 60)
        Me.btnCargarUbicacionesArticulo.TabIndex = 221
        Me.btnCargarUbicacionesArticulo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnCargarUbicacionesArticulo, "Cargar Ubicaciones del Artículo en la Tabla")
        Me.btnCargarUbicacionesArticulo.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(441, 309)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(177, 18)
        Me.Label4.TabIndex = 218
        Me.Label4.Text = "Cantidad Asignada:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbCantidadAsignada
        '
        Me.lbCantidadAsignada.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lbCantidadAsignada.BackColor = System.Drawing.SystemColors.Info
        Me.lbCantidadAsignada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbCantidadAsignada.Location = New System.Drawing.Point(626, 303)
        Me.lbCantidadAsignada.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbCantidadAsignada.Name = "lbCantidadAsignada"
        Me.lbCantidadAsignada.Size = New System.Drawing.Size(116, 28)
        Me.lbCantidadAsignada.TabIndex = 217
        Me.lbCantidadAsignada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnEliminar
        '
        Me.btnEliminar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEliminar.BackColor = System.Drawing.Color.White
        Me.btnEliminar.Font = New System.Drawing.Font("Verdana", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEliminar.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.btnEliminar.Image = CType(resources.GetObject("btnEliminar.Image"), System.Drawing.Image)
        Me.btnEliminar.Location = New System.Drawing.Point(847, 162)
        Me.btnEliminar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEliminar.Name = "btnEliminar"
        Me.btnEliminar.Size = New System.Drawing.Size(70, 60)
        Me.btnEliminar.TabIndex = 216
        Me.ToolTip1.SetToolTip(Me.btnEliminar, "Quitar Ubicación")
        Me.btnEliminar.UseVisualStyleBackColor = False
        '
        'btnAñadir
        '
        Me.btnAñadir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAñadir.BackColor = System.Drawing.Color.White
        Me.btnAñadir.Font = New System.Drawing.Font("Verdana", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAñadir.ForeColor = System.Drawing.Color.Green
        Me.btnAñadir.Image = CType(resources.GetObject("btnAñadir.Image"), System.Drawing.Image)
        Me.btnAñadir.Location = New System.Drawing.Point(847, 94)
        Me.btnAñadir.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAñadir.Name = "btnAñadir"
        Me.btnAñadir.Size = New System.Drawing.Size(70, 60)
        Me.btnAñadir.TabIndex = 215
        Me.btnAñadir.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.btnAñadir, "Añadir Ubicación")
        Me.btnAñadir.UseVisualStyleBackColor = False
        '
        'dgUbicaciones
        '
        Me.dgUbicaciones.AllowUserToAddRows = False
        Me.dgUbicaciones.AllowUserToResizeColumns = False
        Me.dgUbicaciones.AllowUserToResizeRows = False
        Me.dgUbicaciones.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgUbicaciones.ColumnHeadersHeight = 30
        Me.dgUbicaciones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgUbicaciones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.cNAlmacen, Me.cNomAlmacen, Me.cPasillo, Me.cHilera, Me.cAltura, Me.cStock, Me.cCantidad, Me.cNMedida, Me.cBloqueo})
        Me.dgUbicaciones.Location = New System.Drawing.Point(8, 26)
        Me.dgUbicaciones.Margin = New System.Windows.Forms.Padding(4)
        Me.dgUbicaciones.Name = "dgUbicaciones"
        Me.dgUbicaciones.RowHeadersWidth = 43
        Me.dgUbicaciones.RowTemplate.Height = 40
        Me.dgUbicaciones.Size = New System.Drawing.Size(831, 273)
        Me.dgUbicaciones.TabIndex = 214
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(328, 434)
        Me.btnAceptar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(123, 58)
        Me.btnAceptar.TabIndex = 5
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.Bottom
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(502, 434)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(123, 58)
        Me.btnCancelar.TabIndex = 6
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(32, 17)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 18)
        Me.Label8.TabIndex = 123
        Me.Label8.Text = "Artículo:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbArticulo
        '
        Me.lbArticulo.BackColor = System.Drawing.SystemColors.Info
        Me.lbArticulo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbArticulo.Location = New System.Drawing.Point(120, 12)
        Me.lbArticulo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbArticulo.Name = "lbArticulo"
        Me.lbArticulo.Size = New System.Drawing.Size(771, 28)
        Me.lbArticulo.TabIndex = 122
        Me.lbArticulo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 5)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 18)
        Me.Label1.TabIndex = 125
        Me.Label1.Text = "Talla:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbTalla
        '
        Me.lbTalla.BackColor = System.Drawing.SystemColors.Info
        Me.lbTalla.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbTalla.Location = New System.Drawing.Point(84, 0)
        Me.lbTalla.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbTalla.Name = "lbTalla"
        Me.lbTalla.Size = New System.Drawing.Size(170, 28)
        Me.lbTalla.TabIndex = 124
        Me.lbTalla.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(303, 5)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 18)
        Me.Label2.TabIndex = 127
        Me.Label2.Text = "Color:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbColor
        '
        Me.lbColor.BackColor = System.Drawing.SystemColors.Info
        Me.lbColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbColor.Location = New System.Drawing.Point(371, 0)
        Me.lbColor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbColor.Name = "lbColor"
        Me.lbColor.Size = New System.Drawing.Size(186, 28)
        Me.lbColor.TabIndex = 126
        Me.lbColor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(35, 51)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 18)
        Me.Label3.TabIndex = 129
        Me.Label3.Text = "Medida:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbNMedida
        '
        Me.lbNMedida.BackColor = System.Drawing.SystemColors.Info
        Me.lbNMedida.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbNMedida.Location = New System.Drawing.Point(120, 46)
        Me.lbNMedida.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lbNMedida.Name = "lbNMedida"
        Me.lbNMedida.Size = New System.Drawing.Size(175, 28)
        Me.lbNMedida.TabIndex = 128
        Me.lbNMedida.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PanelTallaColor
        '
        Me.PanelTallaColor.Controls.Add(Me.Label2)
        Me.PanelTallaColor.Controls.Add(Me.Label1)
        Me.PanelTallaColor.Controls.Add(Me.lbColor)
        Me.PanelTallaColor.Controls.Add(Me.lbTalla)
        Me.PanelTallaColor.Location = New System.Drawing.Point(333, 46)
        Me.PanelTallaColor.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelTallaColor.Name = "PanelTallaColor"
        Me.PanelTallaColor.Size = New System.Drawing.Size(572, 30)
        Me.PanelTallaColor.TabIndex = 130
        '
        'DataGridViewTextBoxColumn1
        '
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn1.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn1.Frozen = True
        Me.DataGridViewTextBoxColumn1.HeaderText = "Nº Alm."
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 70
        '
        'DataGridViewTextBoxColumn2
        '
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn2.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn2.Frozen = True
        Me.DataGridViewTextBoxColumn2.HeaderText = "Almacén"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        Me.DataGridViewTextBoxColumn2.Width = 150
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn3.Frozen = True
        Me.DataGridViewTextBoxColumn3.HeaderText = "Pasillo"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 50
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn4.HeaderText = "Hilera"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 50
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn5.HeaderText = "Altura"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 50
        '
        'DataGridViewTextBoxColumn6
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn6.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn6.HeaderText = "Stock"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn7.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn7.HeaderText = "Cantidad"
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'DataGridViewTextBoxColumn8
        '
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.DataGridViewTextBoxColumn8.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn8.HeaderText = "Medida"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.ReadOnly = True
        Me.DataGridViewTextBoxColumn8.Width = 60
        '
        'cNAlmacen
        '
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cNAlmacen.DefaultCellStyle = DataGridViewCellStyle9
        Me.cNAlmacen.Frozen = True
        Me.cNAlmacen.HeaderText = "Nº Alm."
        Me.cNAlmacen.Name = "cNAlmacen"
        Me.cNAlmacen.ReadOnly = True
        Me.cNAlmacen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNAlmacen.Width = 80
        '
        'cNomAlmacen
        '
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cNomAlmacen.DefaultCellStyle = DataGridViewCellStyle10
        Me.cNomAlmacen.Frozen = True
        Me.cNomAlmacen.HeaderText = "Almacén"
        Me.cNomAlmacen.Name = "cNomAlmacen"
        Me.cNomAlmacen.ReadOnly = True
        Me.cNomAlmacen.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNomAlmacen.Width = 200
        '
        'cPasillo
        '
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cPasillo.DefaultCellStyle = DataGridViewCellStyle11
        Me.cPasillo.Frozen = True
        Me.cPasillo.HeaderText = "Pasillo"
        Me.cPasillo.Name = "cPasillo"
        Me.cPasillo.ReadOnly = True
        Me.cPasillo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cPasillo.Width = 70
        '
        'cHilera
        '
        DataGridViewCellStyle12.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cHilera.DefaultCellStyle = DataGridViewCellStyle12
        Me.cHilera.HeaderText = "Hilera"
        Me.cHilera.Name = "cHilera"
        Me.cHilera.ReadOnly = True
        Me.cHilera.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cHilera.Width = 70
        '
        'cAltura
        '
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cAltura.DefaultCellStyle = DataGridViewCellStyle13
        Me.cAltura.HeaderText = "Altura"
        Me.cAltura.Name = "cAltura"
        Me.cAltura.ReadOnly = True
        Me.cAltura.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cAltura.Width = 70
        '
        'cStock
        '
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cStock.DefaultCellStyle = DataGridViewCellStyle14
        Me.cStock.HeaderText = "Stock"
        Me.cStock.Name = "cStock"
        Me.cStock.ReadOnly = True
        Me.cStock.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        '
        'cCantidad
        '
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.cCantidad.DefaultCellStyle = DataGridViewCellStyle15
        Me.cCantidad.HeaderText = "Cantidad"
        Me.cCantidad.Name = "cCantidad"
        Me.cCantidad.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cCantidad.Width = 90
        '
        'cNMedida
        '
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cNMedida.DefaultCellStyle = DataGridViewCellStyle16
        Me.cNMedida.HeaderText = "Medida"
        Me.cNMedida.Name = "cNMedida"
        Me.cNMedida.ReadOnly = True
        Me.cNMedida.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cNMedida.Width = 80
        '
        'cBloqueo
        '
        Me.cBloqueo.HeaderText = "Bloqueo"
        Me.cBloqueo.Name = "cBloqueo"
        Me.cBloqueo.ReadOnly = True
        Me.cBloqueo.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.cBloqueo.Visible = False
        '
        'dlgAsignarCantidadesTerminalAlmacen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(952, 505)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lbNMedida)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lbArticulo)
        Me.Controls.Add(Me.btnAceptar)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.gbTallas)
        Me.Controls.Add(Me.PanelTallaColor)
        Me.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "dlgAsignarCantidadesTerminalAlmacen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ubicaciones desde las que Extraer el Stock del Artículo"
        Me.gbTallas.ResumeLayout(False)
        Me.gbTallas.PerformLayout()
        CType(Me.dgUbicaciones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelTallaColor.ResumeLayout(False)
        Me.PanelTallaColor.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gbTallas As System.Windows.Forms.GroupBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents dgUbicaciones As System.Windows.Forms.DataGridView
    Friend WithEvents btnEliminar As System.Windows.Forms.Button
    Friend WithEvents btnAñadir As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbArticulo As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lbTalla As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lbColor As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lbNMedida As System.Windows.Forms.Label
    Friend WithEvents PanelTallaColor As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lbCantidadAsignada As System.Windows.Forms.Label
    Friend WithEvents btnCargarUbicacionesArticulo As System.Windows.Forms.Button
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNAlmacen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNomAlmacen As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cPasillo As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cHilera As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cAltura As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cStock As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cCantidad As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cNMedida As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents cBloqueo As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
