<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class dlgBuscador
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lbLabelNombre As System.Windows.Forms.Label
    Friend WithEvents lbLabelCodigo As System.Windows.Forms.Label
    Friend WithEvents Imagenes As System.Windows.Forms.ImageList
    Friend WithEvents txtNombre As System.Windows.Forms.TextBox
    Friend WithEvents Tabla1 As System.Windows.Forms.GroupBox
    Friend WithEvents Datos As System.Windows.Forms.GroupBox
    Friend WithEvents btnAceptar As System.Windows.Forms.Button
    Friend WithEvents btnCancelar As System.Windows.Forms.Button
    Friend WithEvents txtCodigo As System.Windows.Forms.TextBox
    Friend WithEvents lbLabelNif As System.Windows.Forms.Label
    Friend WithEvents txtNif As System.Windows.Forms.TextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dlgBuscador))
        Me.Datos = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbLabelNombre = New System.Windows.Forms.Label()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnFiltroAvanzado = New System.Windows.Forms.Button()
        Me.lbRegistros = New System.Windows.Forms.Label()
        Me.txtNomCom = New System.Windows.Forms.TextBox()
        Me.lbLabelCodigo = New System.Windows.Forms.Label()
        Me.txtNombre = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.lbLabelNif = New System.Windows.Forms.Label()
        Me.txtNif = New System.Windows.Forms.TextBox()
        Me.txtCodigo = New System.Windows.Forms.TextBox()
        Me.ckDesactivados = New System.Windows.Forms.CheckBox()
        Me.TLPUbicacion = New System.Windows.Forms.TableLayoutPanel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cbPais = New System.Windows.Forms.ComboBox()
        Me.cbProvincia = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Imagenes = New System.Windows.Forms.ImageList(Me.components)
        Me.Tabla1 = New System.Windows.Forms.GroupBox()
        Me.Tabla = New System.Windows.Forms.DataGridView()
        Me.btnAceptar = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Datos.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TLPUbicacion.SuspendLayout()
        Me.Tabla1.SuspendLayout()
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Datos
        '
        Me.Datos.Controls.Add(Me.TableLayoutPanel1)
        Me.Datos.Dock = System.Windows.Forms.DockStyle.Top
        Me.Datos.Location = New System.Drawing.Point(0, 0)
        Me.Datos.Margin = New System.Windows.Forms.Padding(1, 4, 1, 4)
        Me.Datos.Name = "Datos"
        Me.Datos.Padding = New System.Windows.Forms.Padding(1, 4, 1, 4)
        Me.Datos.Size = New System.Drawing.Size(810, 209)
        Me.Datos.TabIndex = 0
        Me.Datos.TabStop = False
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 89.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.lbLabelNombre, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel4, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNomCom, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.lbLabelCodigo, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtNombre, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel3, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ckDesactivados, 1, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TLPUbicacion, 1, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(1, 18)
        Me.TableLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(808, 187)
        Me.TableLayoutPanel1.TabIndex = 106
        '
        'lbLabelNombre
        '
        Me.lbLabelNombre.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbLabelNombre.AutoSize = True
        Me.lbLabelNombre.Location = New System.Drawing.Point(31, 8)
        Me.lbLabelNombre.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.lbLabelNombre.Name = "lbLabelNombre"
        Me.lbLabelNombre.Size = New System.Drawing.Size(57, 13)
        Me.lbLabelNombre.TabIndex = 98
        Me.lbLabelNombre.Text = "Nombre:"
        Me.lbLabelNombre.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 2
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 238.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.btnFiltroAvanzado, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.lbRegistros, 0, 0)
        Me.TableLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(89, 123)
        Me.TableLayoutPanel4.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(719, 38)
        Me.TableLayoutPanel4.TabIndex = 5
        '
        'btnFiltroAvanzado
        '
        Me.btnFiltroAvanzado.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.btnFiltroAvanzado.Image = CType(resources.GetObject("btnFiltroAvanzado.Image"), System.Drawing.Image)
        Me.btnFiltroAvanzado.Location = New System.Drawing.Point(238, 5)
        Me.btnFiltroAvanzado.Margin = New System.Windows.Forms.Padding(0)
        Me.btnFiltroAvanzado.Name = "btnFiltroAvanzado"
        Me.btnFiltroAvanzado.Size = New System.Drawing.Size(137, 27)
        Me.btnFiltroAvanzado.TabIndex = 4
        Me.btnFiltroAvanzado.Text = "Filtro Avanzado"
        Me.btnFiltroAvanzado.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.ToolTip1.SetToolTip(Me.btnFiltroAvanzado, "Sin Filtros")
        Me.btnFiltroAvanzado.UseVisualStyleBackColor = True
        Me.btnFiltroAvanzado.Visible = False
        '
        'lbRegistros
        '
        Me.lbRegistros.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lbRegistros.AutoSize = True
        Me.lbRegistros.Location = New System.Drawing.Point(3, 12)
        Me.lbRegistros.Name = "lbRegistros"
        Me.lbRegistros.Size = New System.Drawing.Size(83, 13)
        Me.lbRegistros.TabIndex = 102
        Me.lbRegistros.Text = "Nº Registros:"
        '
        'txtNomCom
        '
        Me.txtNomCom.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNomCom.Location = New System.Drawing.Point(90, 60)
        Me.txtNomCom.Margin = New System.Windows.Forms.Padding(1, 4, 1, 4)
        Me.txtNomCom.MaxLength = 100
        Me.txtNomCom.Name = "txtNomCom"
        Me.txtNomCom.Size = New System.Drawing.Size(717, 21)
        Me.txtNomCom.TabIndex = 1
        '
        'lbLabelCodigo
        '
        Me.lbLabelCodigo.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbLabelCodigo.AutoSize = True
        Me.lbLabelCodigo.Location = New System.Drawing.Point(36, 36)
        Me.lbLabelCodigo.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.lbLabelCodigo.Name = "lbLabelCodigo"
        Me.lbLabelCodigo.Size = New System.Drawing.Size(52, 13)
        Me.lbLabelCodigo.TabIndex = 91
        Me.lbLabelCodigo.Text = "Código:"
        Me.lbLabelCodigo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNombre
        '
        Me.txtNombre.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNombre.Location = New System.Drawing.Point(90, 4)
        Me.txtNombre.Margin = New System.Windows.Forms.Padding(1, 4, 1, 4)
        Me.txtNombre.MaxLength = 100
        Me.txtNombre.Name = "txtNombre"
        Me.txtNombre.Size = New System.Drawing.Size(717, 21)
        Me.txtNombre.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 99.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.lbLabelNif, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txtNif, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.txtCodigo, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(89, 29)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(719, 27)
        Me.TableLayoutPanel3.TabIndex = 107
        '
        'lbLabelNif
        '
        Me.lbLabelNif.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.lbLabelNif.AutoSize = True
        Me.lbLabelNif.Location = New System.Drawing.Point(352, 7)
        Me.lbLabelNif.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.lbLabelNif.Name = "lbLabelNif"
        Me.lbLabelNif.Size = New System.Drawing.Size(56, 13)
        Me.lbLabelNif.TabIndex = 100
        Me.lbLabelNif.Text = "CIF/NIF:"
        Me.lbLabelNif.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbLabelNif.Visible = False
        '
        'txtNif
        '
        Me.txtNif.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNif.Location = New System.Drawing.Point(410, 4)
        Me.txtNif.Margin = New System.Windows.Forms.Padding(1, 4, 1, 4)
        Me.txtNif.MaxLength = 10
        Me.txtNif.Name = "txtNif"
        Me.txtNif.Size = New System.Drawing.Size(308, 21)
        Me.txtNif.TabIndex = 1
        Me.txtNif.Visible = False
        '
        'txtCodigo
        '
        Me.txtCodigo.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCodigo.Location = New System.Drawing.Point(1, 4)
        Me.txtCodigo.Margin = New System.Windows.Forms.Padding(1, 4, 1, 4)
        Me.txtCodigo.MaxLength = 10
        Me.txtCodigo.Name = "txtCodigo"
        Me.txtCodigo.Size = New System.Drawing.Size(308, 21)
        Me.txtCodigo.TabIndex = 0
        '
        'ckDesactivados
        '
        Me.ckDesactivados.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ckDesactivados.AutoSize = True
        Me.ckDesactivados.Location = New System.Drawing.Point(90, 165)
        Me.ckDesactivados.Margin = New System.Windows.Forms.Padding(1, 4, 1, 4)
        Me.ckDesactivados.Name = "ckDesactivados"
        Me.ckDesactivados.Size = New System.Drawing.Size(149, 17)
        Me.ckDesactivados.TabIndex = 3
        Me.ckDesactivados.Text = "Mostrar Desactivados"
        Me.ckDesactivados.UseVisualStyleBackColor = True
        Me.ckDesactivados.Visible = False
        '
        'TLPUbicacion
        '
        Me.TLPUbicacion.ColumnCount = 4
        Me.TLPUbicacion.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 50.0!))
        Me.TLPUbicacion.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPUbicacion.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 75.0!))
        Me.TLPUbicacion.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TLPUbicacion.Controls.Add(Me.Label5, 0, 0)
        Me.TLPUbicacion.Controls.Add(Me.Label2, 2, 0)
        Me.TLPUbicacion.Controls.Add(Me.cbPais, 1, 0)
        Me.TLPUbicacion.Controls.Add(Me.cbProvincia, 3, 0)
        Me.TLPUbicacion.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TLPUbicacion.Location = New System.Drawing.Point(92, 88)
        Me.TLPUbicacion.Name = "TLPUbicacion"
        Me.TLPUbicacion.RowCount = 1
        Me.TLPUbicacion.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TLPUbicacion.Size = New System.Drawing.Size(713, 32)
        Me.TLPUbicacion.TabIndex = 108
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(3, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 186
        Me.Label5.Text = "País :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(347, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 188
        Me.Label2.Text = "Provincia :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cbPais
        '
        Me.cbPais.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbPais.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cbPais.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbPais.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPais.Location = New System.Drawing.Point(53, 5)
        Me.cbPais.Name = "cbPais"
        Me.cbPais.Size = New System.Drawing.Size(288, 21)
        Me.cbPais.TabIndex = 187
        '
        'cbProvincia
        '
        Me.cbProvincia.Anchor = CType((System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbProvincia.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Append
        Me.cbProvincia.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cbProvincia.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbProvincia.Location = New System.Drawing.Point(422, 5)
        Me.cbProvincia.Name = "cbProvincia"
        Me.cbProvincia.Size = New System.Drawing.Size(288, 21)
        Me.cbProvincia.TabIndex = 189
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 64)
        Me.Label1.Margin = New System.Windows.Forms.Padding(1, 0, 1, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 105
        Me.Label1.Text = "Nom.Com.:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Imagenes
        '
        Me.Imagenes.ImageStream = CType(resources.GetObject("Imagenes.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Imagenes.TransparentColor = System.Drawing.Color.Transparent
        Me.Imagenes.Images.SetKeyName(0, "")
        Me.Imagenes.Images.SetKeyName(1, "")
        Me.Imagenes.Images.SetKeyName(2, "")
        Me.Imagenes.Images.SetKeyName(3, "")
        Me.Imagenes.Images.SetKeyName(4, "")
        Me.Imagenes.Images.SetKeyName(5, "")
        Me.Imagenes.Images.SetKeyName(6, "")
        Me.Imagenes.Images.SetKeyName(7, "")
        Me.Imagenes.Images.SetKeyName(8, "")
        Me.Imagenes.Images.SetKeyName(9, "")
        Me.Imagenes.Images.SetKeyName(10, "")
        Me.Imagenes.Images.SetKeyName(11, "")
        Me.Imagenes.Images.SetKeyName(12, "")
        Me.Imagenes.Images.SetKeyName(13, "")
        Me.Imagenes.Images.SetKeyName(14, "")
        Me.Imagenes.Images.SetKeyName(15, "")
        '
        'Tabla1
        '
        Me.Tabla1.Controls.Add(Me.Tabla)
        Me.Tabla1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla1.Location = New System.Drawing.Point(0, 209)
        Me.Tabla1.Margin = New System.Windows.Forms.Padding(1, 4, 1, 4)
        Me.Tabla1.Name = "Tabla1"
        Me.Tabla1.Padding = New System.Windows.Forms.Padding(1, 4, 1, 4)
        Me.Tabla1.Size = New System.Drawing.Size(810, 331)
        Me.Tabla1.TabIndex = 1
        Me.Tabla1.TabStop = False
        Me.Tabla1.Text = "Resultado búsqueda"
        '
        'Tabla
        '
        Me.Tabla.AllowUserToAddRows = False
        Me.Tabla.AllowUserToDeleteRows = False
        Me.Tabla.AllowUserToResizeRows = False
        Me.Tabla.BackgroundColor = System.Drawing.SystemColors.Window
        Me.Tabla.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Tabla.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Tabla.Location = New System.Drawing.Point(1, 18)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.ReadOnly = True
        Me.Tabla.RowHeadersVisible = False
        Me.Tabla.RowTemplate.Height = 18
        Me.Tabla.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Tabla.Size = New System.Drawing.Size(808, 309)
        Me.Tabla.TabIndex = 1
        '
        'btnAceptar
        '
        Me.btnAceptar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnAceptar.BackColor = System.Drawing.Color.White
        Me.btnAceptar.Image = CType(resources.GetObject("btnAceptar.Image"), System.Drawing.Image)
        Me.btnAceptar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAceptar.Location = New System.Drawing.Point(277, 6)
        Me.btnAceptar.Margin = New System.Windows.Forms.Padding(1, 4, 1, 4)
        Me.btnAceptar.Name = "btnAceptar"
        Me.btnAceptar.Size = New System.Drawing.Size(127, 27)
        Me.btnAceptar.TabIndex = 1
        Me.btnAceptar.Text = "Aceptar"
        Me.btnAceptar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAceptar.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnCancelar.BackColor = System.Drawing.Color.White
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(410, 6)
        Me.btnCancelar.Margin = New System.Windows.Forms.Padding(1, 4, 1, 4)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(124, 27)
        Me.btnCancelar.TabIndex = 0
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 400
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnAceptar)
        Me.Panel1.Controls.Add(Me.btnCancelar)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 540)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(810, 40)
        Me.Panel1.TabIndex = 4
        '
        'dlgBuscador
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(242, Byte), Integer), CType(CType(218, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(810, 580)
        Me.ControlBox = False
        Me.Controls.Add(Me.Tabla1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Datos)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(1, 4, 1, 4)
        Me.Name = "dlgBuscador"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Buscador"
        Me.Datos.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TLPUbicacion.ResumeLayout(False)
        Me.TLPUbicacion.PerformLayout()
        Me.Tabla1.ResumeLayout(False)
        CType(Me.Tabla, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ckDesactivados As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNomCom As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnFiltroAvanzado As System.Windows.Forms.Button
    Friend WithEvents lbRegistros As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Tabla As System.Windows.Forms.DataGridView
    Friend WithEvents TLPUbicacion As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cbPais As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cbProvincia As System.Windows.Forms.ComboBox
End Class
